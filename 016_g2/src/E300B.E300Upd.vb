Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module E300B
    ''' <summary>
    ''' Copies the detail rows stored under tool code intTool and record lngCID onto the record of
    ''' the open detail screen that matches frm's selected tab. It returns True when the copy
    ''' finishes or when no screen matches. It returns False when the source is empty, the user
    ''' cancels, or a logged failure occurs.
    ''' </summary>
    Public Function E300Upd(ByRef frm As Object,
                            ByRef lngCID As Integer) As Boolean
        ' One command object runs every DELETE in both table branches. Its CommandType and
        ' CommandText are set anew before each Execute, and its Exception is logged whenever
        ' Execute returns False.
        Dim cmdCommand As New ADODB_Processing.Command
        ' recTBL is a single helper that opens, moves through, adds to, updates and closes every
        ' recordset here. Each call names a slot of aryrecTBL and returns True on success, and on
        ' failure its Exception is what gets logged. A slot is read straight after a successful
        ' Open, so Open is what fills it. Because the helper acts on whatever slot it is handed,
        ' several recordsets can be open through it at once.
        Dim recTBL As New ADODB_Processing.Recordset
        ' The screen's own record id. It keys every target row as int000, while lngCID keys every
        ' source row.
        Dim lngUID As Integer
        ' intGAId is 0 while attachments are off. It becomes the grid number once OLE_Set enables
        ' them, and -1 when the attachment target could not be opened. Every attachment step,
        ' including the close in Finally, runs only when it is above 0.
        Dim intGAId As Short

        ' GridArray_Get fills this with the key values of the chosen grid. Nothing else in this
        ' function writes to it.
        Dim ugpGPBK As New ModuB.GridColumn_Parameter

        ' Slot use is as follows. Slot 0 holds the target detail rows. Slot 1 holds the pre-check
        ' source in both cases and the target sub-rows in case 50. Slot 2 holds the target
        ' attachments, slot 3 the source detail rows, slot 4 the source sub-rows, and slot 5 the
        ' single source attachment being copied.
        Dim aryrecTBL(5) As ADODB.Recordset

        ' tempTable and sTmp are rebuilt before each query, so what they hold is only good until
        ' the next SELECT is built.
        Dim tempTable As String
        Dim sTmp As String

        Dim intTool As Short
        ' In VB.NET all three names are Integer. lngTbl picks the tables and the branch, and
        ' lngRec is matched against int001. lngCnt holds the int002 of the source row whose
        ' attachment or sub-rows are being fetched.
        Dim lngTbl, lngRec, lngCnt As Integer

        ' Matched against tin001 in every query and every delete, on both the source and the
        ' target side.
        Dim bytKub As Byte
        ' Starts as the caller's selected tab and is later reused for grid numbers. Those grid
        ' numbers are also what OLE_Set and the attachment checks receive.
        Dim tblcntl As Short

        ' Shared loop variable for every column-by-column copy. Each For Each reassigns it, so no
        ' value carries over from one copy to the next.
        Dim fldFDM As ADODB.Field

        ' All three values are read from the late-bound caller form before any screen is searched,
        ' so they are fixed for the rest of the run.
        intTool = frm.intTool               'formA=0,formB=100.200.300,formC=20,formD=10
        lngUID = frm.lngUID
        ' SelectedIndex is zero-based and is compared with each screen's intTab below.
        tblcntl = frm.TabControl1.SelectedIndex

        ' The forms are late bound, so intTab, FpSpread1, Frm and the t_00xx members are resolved
        ' at run time and must exist on every form that passes the name check. Only the first form
        ' whose intTab matches the selected tab is used. If none matches, nothing is copied and
        ' True is returned.
        For Each wkFrm In My.Application.OpenForms
            ' Only these two screen names are candidates. Any other open form is passed over even
            ' if it exposes an intTab member.
            If wkFrm.Name = "E310F" Or wkFrm.Name = "E410F" Then
                ' intTab is compared with the caller's tab index here, before tblcntl is
                ' overwritten with the grid number.
                If wkFrm.intTab = tblcntl Then
                    ' From here tblcntl is the grid number kept in the screen's FpSpread1 Tag, not
                    ' the tab index. GridArray_Get uses it to supply bytKub, lngTbl and lngRec.
                    tblcntl = CInt(wkFrm.FpSpread1.Tag)

                    ' This call must come before any SQL is built, since its three values key
                    ' every query and delete that follows.
                    wkFrm.Frm.GridArray_Get(tblcntl, 0, ugpGPBK)

                    ' The three values are copied out once. Both table branches and the grid
                    ' reloads at the end then use them unchanged.
                    bytKub = ugpGPBK.bytKub
                    lngTbl = ugpGPBK.lngTbl
                    lngRec = ugpGPBK.lngRec

                    ' Inside this block .Q000F_Action and .ADODB_ConnectionClass are My.Settings
                    ' members. Every Open therefore uses the same connection, and the prompt's
                    ' answer stays in the setting after the function returns.
                    With My.Settings
                        ' The shared setting is forced to Yes before any prompt. When the target
                        ' has no detail rows the prompt is skipped, so this default sends the run
                        ' down the overwrite path. There the counter is reset to 0 and numbering
                        ' starts at 1.
                        .Q000F_Action = DialogResult.Yes

                        ' The table name is the table number padded to four digits, so 40 becomes
                        ' t_0040.
                        tempTable = "t_" & VB6.Format(lngTbl, "0000")
                        ' The source is keyed by the plain tool code and lngCID. The condition
                        ' int002 > 0 leaves out rows numbered 0 or below, the same range the copy
                        ' later reads and the overwrite deletes.
                        sTmp = SQL_SELECT_FROM(tempTable) &
                            " WHERE tin000 = " & intTool &
                            " AND int000 = " & lngCID &
                            " AND tin001 = " & bytKub &
                            " AND int001 = " & lngRec &
                            " AND int002 > 0" &
                            " ORDER BY int002"
                        ' This pre-check only proves the source has detail rows. It is closed at
                        ' once and read again, in order, for the copy. When it is empty the user
                        ' is told, and nothing is deleted or written.
                        If recTBL.Open(.ADODB_ConnectionClass, aryrecTBL(1), sTmp, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                            ' This Try exists so that Finally closes the pre-check recordset on
                            ' every path, including the early returns for an empty result and for
                            ' exceptions.
                            Try
                                ' BOF and EOF both being False means at least one row was
                                ' returned.
                                If (aryrecTBL(1).BOF = False And aryrecTBL(1).EOF = False) Then

                                Else

                                    ' MessageBox.Show is modal, so the caller receives False only
                                    ' after the user has dismissed this notice that there is no
                                    ' data to read.
                                    Beep()
                                    MessageBox.Show("読み込みするデータがありません。",
                                                    "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)

                                    ' Return Nothing from a Boolean function yields False, so
                                    ' every early exit in this function reports False to the
                                    ' caller.
                                    Return Nothing
                                End If
                            Catch ex As Exception
                                ' An exception while testing the pre-check result is logged as an
                                ' error and ends the run with False before any table is changed.
                                Log(1, ex.Message, EventLogEntryType.Error)

                                Return Nothing
                            Finally
                                ' Finally runs on every Return inside the Try, so this recordset
                                ' is closed whatever the outcome.
                                recTBL.Close(aryrecTBL(1))
                            End Try
                        Else
                            ' A failed Open leaves no recordset to close, so this path logs the
                            ' helper's Exception and returns False without entering a Try.
                            Log(2, recTBL.Exception, EventLogEntryType.Warning)

                            Return Nothing
                        End If

                        ' Only table numbers 40 and 50 are handled. Any other value skips the copy
                        ' and the refresh and still returns True.
                        Select Case lngTbl
                            ' Table 40 has detail rows and optional attachments but no sub-rows.
                            ' Its steps mirror table 50 without the sub-row table and its counter.
                            Case 40
                                tempTable = "t_" & VB6.Format(lngTbl, "0000")
                                ' Target rows are stored under the tool code plus 20 and the
                                ' screen's lngUID, while the source uses the plain tool code and
                                ' lngCID. Because + binds tighter than &, a tool code of 100 is
                                ' written into the SQL as 120. Since source and target tin000
                                ' always differ by 20, the deletes below never reach the source
                                ' rows.
                                sTmp = SQL_SELECT_FROM(tempTable) &
                                    " WHERE tin000 = " & intTool + 20 &
                                    " AND int000 = " & lngUID &
                                    " AND tin001 = " & bytKub &
                                    " AND int001 = " & lngRec &
                                    " AND int002 > 0"
                                ' The target recordset stays open across the prompt, the delete
                                ' and the copy. The DELETE runs through cmdCommand on the same
                                ' connection while this recordset is open, and new rows are then
                                ' added through it.
                                If recTBL.Open(.ADODB_ConnectionClass, aryrecTBL(0), sTmp, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                                    ' The Finally of this Try closes slot 2 when attachments are
                                    ' active and slot 0 in every case, on success and on each
                                    ' early return.
                                    Try
                                        'データを復元
                                        If OLE_Set(frm, tblcntl, wkFrm) Then
                                            ' Every later attachment step tests intGAId > 0, so a
                                            ' grid number of 0 leaves attachments off even when
                                            ' OLE_Set returned True.
                                            intGAId = tblcntl

                                            ' The attachment table number uses integer division:
                                            ' 40 gives t_0045 and 50 gives t_0055.
                                            tempTable = "t_" & VB6.Format((lngTbl \ 10) * 10 + 5, "0000")
                                            ' The target attachment query has no int002 filter. It
                                            ' is opened only so that copied attachments can be
                                            ' added through it, and its existing rows are never
                                            ' read.
                                            sTmp = SQL_SELECT_FROM(tempTable) & _
                                                    " WHERE tin000 = " & intTool + 20 & _
                                                    " AND int000 = " & lngUID & _
                                                    " AND tin001 = " & bytKub & _
                                                    " AND int001 = " & lngRec
                                            ' The attachment target needs no rows to exist, since
                                            ' it is only added to. Its open result decides whether
                                            ' intGAId keeps its value.
                                            If recTBL.Open(.ADODB_ConnectionClass, aryrecTBL(2), sTmp, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then

                                            Else
                                                ' Setting intGAId to -1 turns off the attachment
                                                ' delete, the attachment copy and the Finally close
                                                ' of slot 2. Detail rows are still copied, just
                                                ' without attachments.
                                                Log(1, recTBL.Exception, EventLogEntryType.Warning)

                                                intGAId = -1
                                            End If
                                        End If


                                        ' MoveFirst returning True is taken to mean the target
                                        ' already holds detail rows, and only then is the user
                                        ' asked. On False the Yes forced earlier stands.
                                        If recTBL.MoveFirst(aryrecTBL(0)) Then
                                            Beep()
                                            ' When the screen allows appending, No means append
                                            ' and the default button is Cancel. Otherwise only
                                            ' overwrite or stop is offered, with No as the
                                            ' default, and No is turned into Cancel below so the
                                            ' append path cannot be reached.
                                            Select Case wkFrm.t_0040_AddUnboundRows
                                                ' Which prompt is shown depends on the screen's
                                                ' t_0040_AddUnboundRows flag, read late bound at the
                                                ' moment of the prompt.
                                                Case True
                                                    ' The answer is written straight into the shared
                                                    ' setting. The Select below reads it from there to
                                                    ' choose between overwrite, append and stop.
                                                    .Q000F_Action = MessageBox.Show("既に明細が存在します。上書きして読み込みますか。いいえの場合追加されます。", "確認", _
                                                                                                MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3)
                                                Case False
                                                    .Q000F_Action = MessageBox.Show("既に明細が存在します。上書きして読み込みますか。", "確認", _
                                                                                                MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                                                    ' The YesNo buttons can only return Yes or No, so
                                                    ' after this conversion the setting holds either Yes
                                                    ' or Cancel.
                                                    If .Q000F_Action = DialogResult.No Then
                                                        .Q000F_Action = DialogResult.Cancel
                                                    End If
                                            End Select
                                        End If

                                        ' Only Yes (overwrite) and No (append) go on to copy.
                                        ' Cancel returns False and leaves the target rows
                                        ' untouched.
                                        Select Case .Q000F_Action
                                            ' A Return inside the Try still runs its Finally, so
                                            ' the target and attachment recordsets are closed
                                            ' before False reaches the caller.
                                            Case DialogResult.Cancel
                                                Return Nothing

                                            Case DialogResult.Yes, DialogResult.No
                                                'データが追加なら

                                                PBar(-1, 3, frm.TabControl1.TabPages(tblcntl).Text & "データ 読込中")

                                                ' The progress display is stepped once here, once
                                                ' after any delete and once after the copy. The
                                                ' closing PBar(1, 0, "") is reached only when the
                                                ' copy finishes, so every early return skips it.
                                                PBar(4, 0, "")

                                                Select Case .Q000F_Action
                                                    ' Yes deletes the old target rows before copying,
                                                    ' and No leaves them in place and appends after
                                                    ' them.
                                                    Case DialogResult.Yes
                                                        With cmdCommand
                                                            .CommandType = ADODB.CommandTypeEnum.adCmdText
                                                            ' Overwrite removes only target rows with int002 >
                                                            ' 0, the same range the copy reads. Any failure here
                                                            ' returns before a single row has been copied.
                                                            .CommandText = "DELETE FROM t_" & VB6.Format(lngTbl, "0000") & _
                                                                    " WHERE tin000 = " & intTool + 20 & _
                                                                    " AND int000 = " & lngUID & _
                                                                    " AND tin001 = " & bytKub & _
                                                                    " AND int001 = " & lngRec & _
                                                                    " AND int002 > 0"

                                                            ' Execute reports success as a Boolean. A failed
                                                            ' delete is logged from the command's Exception, and
                                                            ' the run stops with the counter left at its old
                                                            ' value.
                                                            If .Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                                                                ' The counter is reset only after the delete has
                                                                ' succeeded, because the copy below numbers new rows
                                                                ' from it.
                                                                wkFrm.t_0040_int002_Count = 0
                                                            Else
                                                                Log(2, .Exception, EventLogEntryType.Warning)

                                                                Return Nothing
                                                            End If
                                                        End With

                                                        ' With intGAId at 0 or -1 the old attachments are
                                                        ' kept, even on overwrite.
                                                        If intGAId > 0 Then
                                                            With cmdCommand
                                                                .CommandType = ADODB.CommandTypeEnum.adCmdText
                                                                ' The attachment delete has no int002 filter, so
                                                                ' every attachment row of this record is removed,
                                                                ' whatever number it carries.
                                                                .CommandText = "DELETE FROM t_" & VB6.Format((lngTbl \ 10) * 10 + 5, "0000") & _
                                                                        " WHERE tin000 = " & intTool + 20 & _
                                                                        " AND int000 = " & lngUID & _
                                                                        " AND tin001 = " & bytKub & _
                                                                        " AND int001 = " & lngRec

                                                                If .Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then

                                                                Else
                                                                    Log(2, .Exception, EventLogEntryType.Warning)

                                                                    ' By this point the detail rows are already deleted
                                                                    ' and the counter is 0. Returning here leaves the
                                                                    ' target with no detail rows but with its
                                                                    ' attachments still present.
                                                                    Return Nothing
                                                                End If
                                                            End With
                                                        End If

                                                    ' Append deletes nothing and leaves the counter as
                                                    ' it was, so the copied rows are numbered after the
                                                    ' rows already on the screen.
                                                    Case DialogResult.No

                                                End Select

                                                PBar(4, 0, "")

                                                'データが追加なら
                                                tempTable = "t_" & VB6.Format(lngTbl, "0000")
                                                ' Reading in int002 order makes the new numbers
                                                ' follow the source order, so the n-th source row
                                                ' becomes counter + n.
                                                sTmp = SQL_SELECT_FROM(tempTable) & _
                                                        " WHERE tin000 = " & intTool & _
                                                        " AND int000 = " & lngCID & _
                                                        " AND tin001 = " & bytKub & _
                                                        " AND int001 = " & lngRec & _
                                                        " AND int002 > 0" & _
                                                        " ORDER BY int002"
                                                ' If this open fails after an overwrite, the run
                                                ' returns with the target rows already deleted and
                                                ' nothing copied.
                                                If recTBL.Open(.ADODB_ConnectionClass, aryrecTBL(3), sTmp, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                    Try
                                                        ' When MoveFirst returns False no row is copied. The
                                                        ' run still steps the progress display and goes on
                                                        ' to the refresh.
                                                        If (recTBL.MoveFirst(aryrecTBL(3))) Then
                                                            ' Each pass adds one target row and, when
                                                            ' attachments are enabled, its attachment, before
                                                            ' moving on to the next source row.
                                                            Do Until aryrecTBL(3).EOF
                                                                ' The target is opened dynamic with optimistic
                                                                ' locking so rows can be added to it. The sources
                                                                ' are opened forward-only and read-only because each
                                                                ' is walked only once.
                                                                If recTBL.AddNew(aryrecTBL(0)) Then
                                                                    For Each fldFDM In aryrecTBL(3).Fields
                                                                        ' Every source column is copied by name, so the
                                                                        ' target table needs a column for each source
                                                                        ' column. The key columns are overwritten straight
                                                                        ' after. tin001 and int001 are kept from the source,
                                                                        ' where the query has already fixed them to bytKub
                                                                        ' and lngRec.
                                                                        aryrecTBL(0).Fields(fldFDM.Name).Value = aryrecTBL(3).Fields(fldFDM.Name).Value
                                                                    Next
                                                                    ' tin000 gets the numeric sum of intTool and 20, the
                                                                    ' same value the target queries and deletes are
                                                                    ' built with.
                                                                    aryrecTBL(0).Fields("tin000").Value = intTool + 20
                                                                    aryrecTBL(0).Fields("int000").Value = lngUID
                                                                    ' The counter is raised before Update, so a failed
                                                                    ' Update leaves it one higher than the number of
                                                                    ' rows actually saved.
                                                                    wkFrm.t_0040_int002_Count += 1
                                                                    ' New rows are numbered from the screen's running
                                                                    ' counter, not from the source int002, so appended
                                                                    ' copies follow on from the rows already on the
                                                                    ' screen. For example, appending source rows 3 and 7
                                                                    ' while the counter is 5 gives new rows 6 and 7.
                                                                    ' After an overwrite the counter is 0 and they
                                                                    ' become 1 and 2.
                                                                    aryrecTBL(0).Fields("int002").Value = wkFrm.t_0040_int002_Count

                                                                    ' Update commits the new row, and only after that is
                                                                    ' its attachment looked up.
                                                                    If recTBL.Update(aryrecTBL(0)) Then
                                                                        ' The source row's own number is kept here because
                                                                        ' the matching source attachment is keyed by it. The
                                                                        ' copied attachment is keyed by the new counter
                                                                        ' value instead.
                                                                        lngCnt = aryrecTBL(3).Fields("int002").Value

                                                                        ' In table 40, attachments follow the detail rows
                                                                        ' whenever intGAId is above 0. Unlike table 50, no
                                                                        ' grid-number check is made.
                                                                        If intGAId > 0 Then
                                                                            ' The attachment table name is rebuilt here because
                                                                            ' tempTable was last set to the detail table.
                                                                            tempTable = "t_" & VB6.Format((lngTbl \ 10) * 10 + 5, "0000")
                                                                            ' The source attachment is matched by the source
                                                                            ' row's number held in lngCnt, and by the same
                                                                            ' source keys as the detail rows.
                                                                            sTmp = SQL_SELECT_FROM(tempTable) & _
                                                                                    " WHERE tin000 = " & intTool & _
                                                                                    " AND int000 = " & lngCID & _
                                                                                    " AND tin001 = " & bytKub & _
                                                                                    " AND int001 = " & lngRec & _
                                                                                    " AND int002 = " & lngCnt
                                                                            ' Slot 5 is opened once per detail row and closed in
                                                                            ' Finally each time, which frees it to be reopened
                                                                            ' for the next row.
                                                                            If recTBL.Open(.ADODB_ConnectionClass, aryrecTBL(5), sTmp, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                                                Try
                                                                                    ' At most one attachment per detail row is copied,
                                                                                    ' because only the current row of the result is read
                                                                                    ' even if the query returns several. An empty result
                                                                                    ' means the row has no attachment, and the copy goes
                                                                                    ' on.
                                                                                    If (aryrecTBL(5).BOF = False And aryrecTBL(5).EOF = False) Then
                                                                                        ' The new attachment row is added to the target
                                                                                        ' attachment recordset, which was opened before the
                                                                                        ' loop and stays open for the whole copy.
                                                                                        If recTBL.AddNew(aryrecTBL(2)) Then
                                                                                            ' As with detail rows, each source column must exist
                                                                                            ' by name in the target attachment table.
                                                                                            For Each fldFDM In aryrecTBL(5).Fields
                                                                                                aryrecTBL(2).Fields(fldFDM.Name).Value = aryrecTBL(5).Fields(fldFDM.Name).Value
                                                                                            Next
                                                                                            ' Like the detail row, the attachment is rekeyed to
                                                                                            ' the target tool code and the screen's record id.
                                                                                            aryrecTBL(2).Fields("tin000").Value = intTool + 20
                                                                                            aryrecTBL(2).Fields("int000").Value = lngUID
                                                                                            ' This links the copied attachment to the newly
                                                                                            ' numbered detail row. It must be the counter after
                                                                                            ' the increment above, not lngCnt, which still holds
                                                                                            ' the source number.
                                                                                            aryrecTBL(2).Fields("int002").Value = wkFrm.t_0040_int002_Count

                                                                                            If recTBL.Update(aryrecTBL(2)) Then

                                                                                            Else
                                                                                                ' The pending attachment row is cancelled before
                                                                                                ' returning. The detail row saved just before it
                                                                                                ' stays in the target.
                                                                                                Log(3, recTBL.Exception, EventLogEntryType.Warning)
                                                                                                recTBL.CancelUpdate(aryrecTBL(2))

                                                                                                Return Nothing
                                                                                            End If
                                                                                        Else
                                                                                            ' AddNew failing on the attachment target ends the
                                                                                            ' run. The current detail row is already saved,
                                                                                            ' without its attachment.
                                                                                            Log(4, recTBL.Exception, EventLogEntryType.Warning)

                                                                                            Return Nothing
                                                                                        End If
                                                                                    End If
                                                                                Catch ex As Exception
                                                                                    ' An exception while copying one attachment is
                                                                                    ' logged as an error and stops the whole copy. Rows
                                                                                    ' already saved are kept.
                                                                                    Log(5, ex.Message, EventLogEntryType.Error)

                                                                                    Return Nothing
                                                                                Finally
                                                                                    ' Closing here on every path keeps slot 5 free for
                                                                                    ' the next detail row's attachment.
                                                                                    recTBL.Close(aryrecTBL(5))
                                                                                End Try
                                                                            Else
                                                                                ' A failed open of the source attachment stops the
                                                                                ' copy, and the detail rows saved so far remain.
                                                                                Log(6, recTBL.Exception, EventLogEntryType.Warning)

                                                                                Return Nothing
                                                                            End If
                                                                        End If

                                                                    Else
                                                                        Log(7, recTBL.Exception, EventLogEntryType.Warning)
                                                                        ' The pending row is cancelled before returning, so
                                                                        ' it is not left open for edit when Finally closes
                                                                        ' the recordset.
                                                                        recTBL.CancelUpdate(aryrecTBL(0))

                                                                        Return Nothing
                                                                    End If
                                                                Else
                                                                    ' When AddNew fails no row is pending, so there is
                                                                    ' nothing to cancel before returning.
                                                                    Log(8, recTBL.Exception, EventLogEntryType.Warning)

                                                                    Return Nothing
                                                                End If
                                                                ' MoveNext runs only after the row and its
                                                                ' attachment are saved. Every failure before it
                                                                ' returns, so no source row is passed over without
                                                                ' stopping the run.
                                                                aryrecTBL(3).MoveNext()
                                                            Loop
                                                        End If
                                                    Catch ex As Exception
                                                        ' Any exception from the loop is logged as an error
                                                        ' and returns False, including an unknown column
                                                        ' name in the by-name copy.
                                                        Log(9, ex.Message, EventLogEntryType.Error)

                                                        Return Nothing
                                                    Finally
                                                        ' The source recordset is closed here on every path,
                                                        ' before the outer Finally closes the target.
                                                        recTBL.Close(aryrecTBL(3))
                                                    End Try
                                                Else
                                                    ' When the source cannot be reopened for the copy,
                                                    ' the run returns False. On the overwrite path the
                                                    ' deletes have already run by then.
                                                    Log(10, recTBL.Exception, EventLogEntryType.Warning)

                                                    Return Nothing
                                                End If

                                                ' This last step and the final PBar call run only
                                                ' after every source row has been copied.
                                                PBar(4, 0, "")

                                                PBar(1, 0, "")

                                            Case Else
                                                '終了

                                        End Select

                                    Catch ex As Exception
                                        ' This catch covers the prompt, the deletes and any
                                        ' exception not already caught by the inner blocks. It
                                        ' logs the error and returns False.
                                        Log(11, ex.Message, EventLogEntryType.Error)

                                        Return Nothing
                                    Finally
                                        ' Slot 2 is closed only when it was opened. At 0 it was
                                        ' never opened, and at -1 its open failed.
                                        If intGAId > 0 Then
                                            recTBL.Close(aryrecTBL(2))
                                        End If
                                        ' The target recordset is closed last, after any
                                        ' attachment recordset.
                                        recTBL.Close(aryrecTBL(0))
                                    End Try
                                Else
                                    ' A failed target open is logged and returns False before the
                                    ' user is prompted or anything is deleted.
                                    Log(12, recTBL.Exception, EventLogEntryType.Warning)

                                    Return Nothing
                                End If

                                ' The grids are reloaded only when M000Upd returns True. The grid
                                ' number is read again from FpSpread1's Tag, and detail rows are
                                ' reloaded before attachments for the active row.
                                If M000B.M000Upd(wkFrm) Then
                                    tblcntl = CInt(wkFrm.FpSpread1.Tag)

                                    ' Both reload calls are given the same bytKub, lngTbl and
                                    ' lngRec that keyed the copy.
                                    E300Mei(wkFrm, tblcntl, 20, bytKub, lngTbl, lngRec, 0)

                                    ' The attachment reload is given FpSpread1's active row index
                                    ' as its last argument.
                                    E300Ole(wkFrm, tblcntl, 20, bytKub, lngTbl, lngRec, wkFrm.FpSpread1.Sheets(0).ActiveRowIndex)
                                End If

                            ' Table 50 copies parent rows, their sub-rows in t_0051 and optional
                            ' attachments, all in one pass over the source parents.
                            Case 50
                                tempTable = "t_" & VB6.Format(lngTbl, "0000")
                                ' The target parent query is keyed like table 40, with the tool
                                ' code plus 20 and lngUID.
                                sTmp = SQL_SELECT_FROM(tempTable) & _
                                        " WHERE tin000 = " & intTool + 20 & _
                                        " AND int000 = " & lngUID & _
                                        " AND tin001 = " & bytKub & _
                                        " AND int001 = " & lngRec & _
                                        " AND int002 > 0"
                                ' Both the detail and sub-row target tables stay open for the
                                ' whole copy, because each parent and its sub-rows are added in
                                ' the same pass.
                                If recTBL.Open(.ADODB_ConnectionClass, aryrecTBL(0), sTmp, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                                    ' This outer Try owns slot 0 and closes it in its Finally. The
                                    ' inner Try owns slots 1 and 2.
                                    Try

                                        ' Sub-rows live in the table numbered one above the
                                        ' details, so 50 uses t_0051.
                                        tempTable = "t_" & VB6.Format(lngTbl + 1, "0000")
                                        ' The sub-row target query has no int002 filter. Like the
                                        ' attachment target, it is opened only so rows can be
                                        ' added to it.
                                        sTmp = SQL_SELECT_FROM(tempTable) & _
                                                " WHERE tin000 = " & intTool + 20 & _
                                                " AND int000 = " & lngUID & _
                                                " AND tin001 = " & bytKub & _
                                                " AND int001 = " & lngRec
                                        ' Slot 1 was closed after the pre-check, so it can be
                                        ' reused here for the sub-row target.
                                        If recTBL.Open(.ADODB_ConnectionClass, aryrecTBL(1), sTmp, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                                            Try
                                                'データを復元
                                                If OLE_Set(frm, tblcntl, wkFrm) Then
                                                    intGAId = tblcntl
                                                End If
                                                ' VB's And evaluates both sides, so OLE_Set is
                                                ' called for the sub-row grid even when the parent
                                                ' grid has already enabled attachments. The parent
                                                ' grid wins: if both return True with tblcntl 3,
                                                ' intGAId is 3 and sub-row attachments are not
                                                ' copied.
                                                If OLE_Set(frm, tblcntl + 1, wkFrm) And intGAId = 0 Then
                                                    intGAId = tblcntl + 1
                                                End If
                                                ' The attachment target is opened only when one of
                                                ' the two grids enabled attachments.
                                                If intGAId > 0 Then

                                                    ' Parent and sub-row attachments share t_0055, and
                                                    ' both are keyed by int002. intGAId decides which of
                                                    ' the two the copied attachments belong to.
                                                    tempTable = "t_" & VB6.Format((lngTbl \ 10) * 10 + 5, "0000")
                                                    sTmp = SQL_SELECT_FROM(tempTable) & _
                                                            " WHERE tin000 = " & intTool + 20 & _
                                                            " AND int000 = " & lngUID & _
                                                            " AND tin001 = " & bytKub & _
                                                            " AND int001 = " & lngRec
                                                    If recTBL.Open(.ADODB_ConnectionClass, aryrecTBL(2), sTmp, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then

                                                    Else
                                                        Log(13, recTBL.Exception, EventLogEntryType.Warning)

                                                        ' As in table 40, -1 turns off every later
                                                        ' attachment step, including the close of slot 2.
                                                        intGAId = -1
                                                    End If
                                                End If


                                                ' Only the parent target decides whether the user is
                                                ' asked. Existing sub-rows on their own do not bring
                                                ' up the prompt.
                                                If recTBL.MoveFirst(aryrecTBL(0)) Then
                                                    Beep()
                                                    ' Whether appending is offered depends on
                                                    ' t_0050_AddUnboundRows. The sub-row table has no
                                                    ' flag of its own here.
                                                    Select Case wkFrm.t_0050_AddUnboundRows
                                                        Case True
                                                            .Q000F_Action = MessageBox.Show("既に明細が存在します。上書きして読み込みますか。いいえの場合追加されます。", "確認", _
                                                                                                        MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3)
                                                        Case False
                                                            .Q000F_Action = MessageBox.Show("既に明細が存在します。上書きして読み込みますか。", "確認", _
                                                                                                        MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                                                            ' As in table 40, a No from the two-button prompt is
                                                            ' turned into Cancel, so only overwrite or stop
                                                            ' remain.
                                                            If .Q000F_Action = DialogResult.No Then
                                                                .Q000F_Action = DialogResult.Cancel
                                                            End If
                                                    End Select
                                                End If

                                                Select Case .Q000F_Action
                                                    Case DialogResult.Cancel
                                                        ' Cancel returns False, and both Finally blocks
                                                        ' close the recordsets opened so far.
                                                        Return Nothing

                                                    Case DialogResult.Yes, DialogResult.No
                                                        'データが追加なら

                                                        PBar(-1, 3, frm.TabControl1.TabPages(tblcntl).Text & "データ 読込中")

                                                        PBar(4, 0, "")

                                                        Select Case .Q000F_Action
                                                            ' Overwrite clears parents, then sub-rows, then
                                                            ' attachments, in that order. A failure part way
                                                            ' returns with the earlier deletes already done.
                                                            Case DialogResult.Yes
                                                                With cmdCommand
                                                                    .CommandType = ADODB.CommandTypeEnum.adCmdText
                                                                    .CommandText = "DELETE FROM t_" & VB6.Format(lngTbl, "0000") & _
                                                                            " WHERE tin000 = " & intTool + 20 & _
                                                                            " AND int000 = " & lngUID & _
                                                                            " AND tin001 = " & bytKub & _
                                                                            " AND int001 = " & lngRec & _
                                                                            " AND int002 > 0"

                                                                    If .Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                                                                        ' The parent counter is reset before the sub-row
                                                                        ' delete runs. If that delete fails, the run returns
                                                                        ' with the parent rows already gone.
                                                                        wkFrm.t_0050_int002_Count = 0
                                                                    Else
                                                                        ' The parent delete failed, so the parent counter
                                                                        ' keeps its old value and no sub-row or attachment
                                                                        ' delete is attempted.
                                                                        Log(14, .Exception, EventLogEntryType.Warning)

                                                                        Return Nothing
                                                                    End If

                                                                    .CommandType = ADODB.CommandTypeEnum.adCmdText
                                                                    ' The sub-row delete also has no int002 filter and
                                                                    ' clears every sub-row of this record. Its counter
                                                                    ' is reset as well, so copied sub-rows are
                                                                    ' renumbered from 1.
                                                                    .CommandText = "DELETE FROM t_" & VB6.Format(lngTbl + 1, "0000") & _
                                                                            " WHERE tin000 = " & intTool + 20 & _
                                                                            " AND int000 = " & lngUID & _
                                                                            " AND tin001 = " & bytKub & _
                                                                            " AND int001 = " & lngRec

                                                                    If .Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                                                                        wkFrm.t_0051_int002_Count = 0
                                                                    Else
                                                                        ' At this point the parent rows are deleted and
                                                                        ' their counter is 0, while the sub-row counter
                                                                        ' keeps its old value.
                                                                        Log(15, .Exception, EventLogEntryType.Warning)

                                                                        Return Nothing
                                                                    End If

                                                                    ' This delete has no int002 filter, so it removes
                                                                    ' both the parent and the sub-row attachments of
                                                                    ' this record.
                                                                    If intGAId > 0 Then
                                                                        .CommandType = ADODB.CommandTypeEnum.adCmdText
                                                                        .CommandText = "DELETE FROM t_" & VB6.Format((lngTbl \ 10) * 10 + 5, "0000") & _
                                                                                " WHERE tin000 = " & intTool + 20 & _
                                                                                " AND int000 = " & lngUID & _
                                                                                " AND tin001 = " & bytKub & _
                                                                                " AND int001 = " & lngRec

                                                                        If .Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then

                                                                        Else
                                                                            ' A failure here returns with parents and sub-rows
                                                                            ' already deleted and their attachments still
                                                                            ' present.
                                                                            Log(16, .Exception, EventLogEntryType.Warning)

                                                                            Return Nothing
                                                                        End If
                                                                    End If
                                                                End With

                                                            ' Append keeps both counters, so new parents and
                                                            ' sub-rows are numbered after those already on the
                                                            ' screen.
                                                            Case DialogResult.No

                                                        End Select

                                                        PBar(4, 0, "")

                                                        'データが追加なら
                                                        tempTable = "t_" & VB6.Format(lngTbl, "0000")
                                                        ' Source parents are read in int002 order, so the
                                                        ' new parent numbers follow the source order.
                                                        sTmp = SQL_SELECT_FROM(tempTable) & _
                                                                " WHERE tin000 = " & intTool & _
                                                                " AND int000 = " & lngCID & _
                                                                " AND tin001 = " & bytKub & _
                                                                " AND int001 = " & lngRec & _
                                                                " AND int002 > 0" & _
                                                                " ORDER BY int002"
                                                        If recTBL.Open(.ADODB_ConnectionClass, aryrecTBL(3), sTmp, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                            Try
                                                                ' When MoveFirst returns False no parent is copied,
                                                                ' and the run still reaches the refresh.
                                                                If (recTBL.MoveFirst(aryrecTBL(3))) Then
                                                                    Do Until aryrecTBL(3).EOF
                                                                        ' Each pass adds one parent, then its attachment if
                                                                        ' enabled, then all of its sub-rows.
                                                                        If recTBL.AddNew(aryrecTBL(0)) Then
                                                                            For Each fldFDM In aryrecTBL(3).Fields
                                                                                aryrecTBL(0).Fields(fldFDM.Name).Value = aryrecTBL(3).Fields(fldFDM.Name).Value
                                                                            Next
                                                                            aryrecTBL(0).Fields("tin000").Value = intTool + 20
                                                                            aryrecTBL(0).Fields("int000").Value = lngUID
                                                                            ' The parent counter is raised before Update. The
                                                                            ' sub-rows copied below read it to link back to this
                                                                            ' parent.
                                                                            wkFrm.t_0050_int002_Count += 1
                                                                            aryrecTBL(0).Fields("int002").Value = wkFrm.t_0050_int002_Count

                                                                            If recTBL.Update(aryrecTBL(0)) Then
                                                                                ' lngCnt is the parent's source number. It selects
                                                                                ' both the parent's attachment and its sub-rows, so
                                                                                ' it has to be read here, before the sub-row loop
                                                                                ' reuses the variable.
                                                                                lngCnt = aryrecTBL(3).Fields("int002").Value

                                                                                ' The parent's attachment is copied only when
                                                                                ' attachments were enabled for the detail tab
                                                                                ' itself.
                                                                                If intGAId > 0 And intGAId = tblcntl Then
                                                                                    ' The table name is rebuilt because tempTable still
                                                                                    ' names the parent table.
                                                                                    tempTable = "t_" & VB6.Format((lngTbl \ 10) * 10 + 5, "0000")
                                                                                    sTmp = SQL_SELECT_FROM(tempTable) & _
                                                                                            " WHERE tin000 = " & intTool & _
                                                                                            " AND int000 = " & lngCID & _
                                                                                            " AND tin001 = " & bytKub & _
                                                                                            " AND int001 = " & lngRec & _
                                                                                            " AND int002 = " & lngCnt
                                                                                    ' Slot 5 is reused for each parent's attachment and
                                                                                    ' closed in Finally before that parent's sub-rows
                                                                                    ' are read.
                                                                                    If recTBL.Open(.ADODB_ConnectionClass, aryrecTBL(5), sTmp, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                                                        Try
                                                                                            If (aryrecTBL(5).BOF = False And aryrecTBL(5).EOF = False) Then
                                                                                                If recTBL.AddNew(aryrecTBL(2)) Then
                                                                                                    For Each fldFDM In aryrecTBL(5).Fields
                                                                                                        aryrecTBL(2).Fields(fldFDM.Name).Value = aryrecTBL(5).Fields(fldFDM.Name).Value
                                                                                                    Next
                                                                                                    aryrecTBL(2).Fields("tin000").Value = intTool + 20
                                                                                                    aryrecTBL(2).Fields("int000").Value = lngUID
                                                                                                    ' The copied parent attachment takes the parent's
                                                                                                    ' new number from the t_0050 counter.
                                                                                                    aryrecTBL(2).Fields("int002").Value = wkFrm.t_0050_int002_Count

                                                                                                    If recTBL.Update(aryrecTBL(2)) Then

                                                                                                    Else
                                                                                                        ' The pending parent attachment is cancelled. The
                                                                                                        ' parent row itself is already saved and stays.
                                                                                                        Log(17, recTBL.Exception, EventLogEntryType.Warning)
                                                                                                        recTBL.CancelUpdate(aryrecTBL(2))

                                                                                                        Return Nothing
                                                                                                    End If
                                                                                                Else
                                                                                                    Log(18, recTBL.Exception, EventLogEntryType.Warning)

                                                                                                    Return Nothing
                                                                                                End If
                                                                                            End If
                                                                                        Catch ex As Exception
                                                                                            ' An exception here stops the run after the parent
                                                                                            ' has been saved, before its sub-rows are copied.
                                                                                            Log(19, ex.Message, EventLogEntryType.Error)

                                                                                            Return Nothing
                                                                                        Finally
                                                                                            recTBL.Close(aryrecTBL(5))
                                                                                        End Try
                                                                                    Else
                                                                                        ' A failed open of the parent's source attachment
                                                                                        ' stops the run before the sub-rows are read.
                                                                                        Log(20, recTBL.Exception, EventLogEntryType.Warning)

                                                                                        Return Nothing
                                                                                    End If
                                                                                End If


                                                                                tempTable = "t_" & VB6.Format(lngTbl + 1, "0000")
                                                                                ' Sub-rows are found through int003, which holds
                                                                                ' their parent's source number, and are copied in
                                                                                ' int002 order.
                                                                                sTmp = SQL_SELECT_FROM(tempTable) & _
                                                                                 " WHERE tin000 = " & intTool & _
                                                                                 " AND int000 = " & lngCID & _
                                                                                 " AND tin001 = " & bytKub & _
                                                                                 " AND int001 = " & lngRec & _
                                                                                 " AND int003 = " & lngCnt & _
                                                                                 " ORDER BY int002"
                                                                                ' Slot 4 is opened once per parent while slot 3 is
                                                                                ' still being walked. It is closed in its Finally
                                                                                ' before the next parent.
                                                                                If recTBL.Open(.ADODB_ConnectionClass, aryrecTBL(4), sTmp, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                                                    Try
                                                                                        ' A parent with no sub-rows makes MoveFirst return
                                                                                        ' False, and the copy moves on to the next parent.
                                                                                        If (recTBL.MoveFirst(aryrecTBL(4))) Then
                                                                                            Do Until aryrecTBL(4).EOF
                                                                                                ' Sub-rows are added through slot 1, which was
                                                                                                ' opened before the parent loop and stays open until
                                                                                                ' the inner Finally.
                                                                                                If recTBL.AddNew(aryrecTBL(1)) Then
                                                                                                    For Each fldFDM In aryrecTBL(4).Fields
                                                                                                        ' Each sub-row column must exist by name in t_0051,
                                                                                                        ' and the key columns are then replaced as for
                                                                                                        ' parents.
                                                                                                        aryrecTBL(1).Fields(fldFDM.Name).Value = aryrecTBL(4).Fields(fldFDM.Name).Value
                                                                                                    Next
                                                                                                    aryrecTBL(1).Fields("tin000").Value = intTool + 20
                                                                                                    aryrecTBL(1).Fields("int000").Value = lngUID
                                                                                                    ' Sub-rows take numbers from their own counter,
                                                                                                    ' which runs on across all parents instead of
                                                                                                    ' restarting for each one. After an overwrite, two
                                                                                                    ' parents with two sub-rows each give sub-rows 1, 2
                                                                                                    ' and 3, 4.
                                                                                                    wkFrm.t_0051_int002_Count += 1
                                                                                                    aryrecTBL(1).Fields("int002").Value = wkFrm.t_0051_int002_Count
                                                                                                    ' This relinks the sub-row to its parent's new
                                                                                                    ' number, the same counter value just written to the
                                                                                                    ' parent row. For example, source parent 7 copied as
                                                                                                    ' parent 3 moves its sub-rows from int003 = 7 to
                                                                                                    ' int003 = 3.
                                                                                                    aryrecTBL(1).Fields("int003").Value = wkFrm.t_0050_int002_Count

                                                                                                    If recTBL.Update(aryrecTBL(1)) Then
                                                                                                        ' From here lngCnt holds the sub-row's source
                                                                                                        ' number, used to find its attachment. The parent
                                                                                                        ' value is no longer needed, since the sub-row query
                                                                                                        ' has already been opened.
                                                                                                        lngCnt = aryrecTBL(4).Fields("int002").Value

                                                                                                        ' Sub-row attachments are copied only when the
                                                                                                        ' sub-row grid, not the parent grid, enabled
                                                                                                        ' attachments.
                                                                                                        If intGAId > 0 And intGAId = tblcntl + 1 Then
                                                                                                            tempTable = "t_" & VB6.Format((lngTbl \ 10) * 10 + 5, "0000")
                                                                                                            sTmp = SQL_SELECT_FROM(tempTable) & _
                                                                                                                    " WHERE tin000 = " & intTool & _
                                                                                                                    " AND int000 = " & lngCID & _
                                                                                                                    " AND tin001 = " & bytKub & _
                                                                                                                    " AND int001 = " & lngRec & _
                                                                                                                    " AND int002 = " & lngCnt
                                                                                                            ' Slot 5 is free here because the parent's
                                                                                                            ' attachment read closed it before the sub-row loop
                                                                                                            ' began.
                                                                                                            If recTBL.Open(.ADODB_ConnectionClass, aryrecTBL(5), sTmp, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                                                                                Try
                                                                                                                    If (aryrecTBL(5).BOF = False And aryrecTBL(5).EOF = False) Then
                                                                                                                        If recTBL.AddNew(aryrecTBL(2)) Then
                                                                                                                            For Each fldFDM In aryrecTBL(5).Fields
                                                                                                                                aryrecTBL(2).Fields(fldFDM.Name).Value = aryrecTBL(5).Fields(fldFDM.Name).Value
                                                                                                                            Next
                                                                                                                            aryrecTBL(2).Fields("tin000").Value = intTool + 20
                                                                                                                            aryrecTBL(2).Fields("int000").Value = lngUID
                                                                                                                            ' The copied sub-row attachment takes the sub-row's
                                                                                                                            ' new number from the t_0051 counter.
                                                                                                                            aryrecTBL(2).Fields("int002").Value = wkFrm.t_0051_int002_Count

                                                                                                                            If recTBL.Update(aryrecTBL(2)) Then

                                                                                                                            Else
                                                                                                                                ' The pending sub-row attachment is cancelled. The
                                                                                                                                ' sub-row, its parent and all earlier rows stay
                                                                                                                                ' saved.
                                                                                                                                Log(21, recTBL.Exception, EventLogEntryType.Warning)
                                                                                                                                recTBL.CancelUpdate(aryrecTBL(2))

                                                                                                                                Return Nothing
                                                                                                                            End If
                                                                                                                        Else
                                                                                                                            Log(22, recTBL.Exception, EventLogEntryType.Warning)

                                                                                                                            Return Nothing
                                                                                                                        End If
                                                                                                                    End If
                                                                                                                Catch ex As Exception
                                                                                                                    ' An exception while copying a sub-row attachment
                                                                                                                    ' stops the whole run, with every row saved so far
                                                                                                                    ' kept.
                                                                                                                    Log(23, ex.Message, EventLogEntryType.Error)

                                                                                                                    Return Nothing
                                                                                                                Finally
                                                                                                                    recTBL.Close(aryrecTBL(5))
                                                                                                                End Try
                                                                                                            Else
                                                                                                                ' A failed open of a sub-row's source attachment
                                                                                                                ' stops the run after that sub-row has been saved.
                                                                                                                Log(24, recTBL.Exception, EventLogEntryType.Warning)

                                                                                                                Return Nothing
                                                                                                            End If
                                                                                                        End If

                                                                                                    Else
                                                                                                        ' When a sub-row's Update fails, the pending row is
                                                                                                        ' cancelled. The parent and any earlier sub-rows
                                                                                                        ' stay saved.
                                                                                                        Log(25, recTBL.Exception, EventLogEntryType.Warning)
                                                                                                        recTBL.CancelUpdate(aryrecTBL(1))

                                                                                                        Return Nothing
                                                                                                    End If
                                                                                                Else
                                                                                                    ' When AddNew fails on the sub-row target, no row is
                                                                                                    ' pending, so the run just logs and returns.
                                                                                                    Log(26, recTBL.Exception, EventLogEntryType.Warning)

                                                                                                    Return Nothing
                                                                                                End If
                                                                                                ' The next sub-row is read only after the current
                                                                                                ' one and its attachment are saved.
                                                                                                aryrecTBL(4).MoveNext()
                                                                                            Loop
                                                                                        End If
                                                                                    Catch ex As Exception
                                                                                        ' Any exception in the sub-row loop is logged as an
                                                                                        ' error and ends the run with False.
                                                                                        Log(27, ex.Message, EventLogEntryType.Error)

                                                                                        Return Nothing
                                                                                    Finally
                                                                                        ' The sub-row source is closed here on every path,
                                                                                        ' so slot 4 is free for the next parent.
                                                                                        recTBL.Close(aryrecTBL(4))
                                                                                    End Try
                                                                                Else
                                                                                    ' A failed open of the sub-rows stops the run after
                                                                                    ' the parent has been saved without them.
                                                                                    Log(28, recTBL.Exception, EventLogEntryType.Warning)

                                                                                    Return Nothing
                                                                                End If
                                                                            Else
                                                                                ' A failed parent Update cancels the pending parent
                                                                                ' row. Its attachment and sub-rows were never
                                                                                ' reached.
                                                                                Log(29, recTBL.Exception, EventLogEntryType.Warning)
                                                                                recTBL.CancelUpdate(aryrecTBL(0))

                                                                                Return Nothing
                                                                            End If

                                                                        Else
                                                                            ' When AddNew fails on the parent target, no row is
                                                                            ' pending, so the run just logs and returns.
                                                                            Log(30, recTBL.Exception, EventLogEntryType.Warning)

                                                                            Return Nothing
                                                                        End If
                                                                        ' The next parent is read only after all sub-rows of
                                                                        ' the current one are copied.
                                                                        aryrecTBL(3).MoveNext()
                                                                    Loop
                                                                End If
                                                            Catch ex As Exception
                                                                ' Any exception in the parent loop that was not
                                                                ' caught further in is logged as an error here.
                                                                Log(31, ex.Message, EventLogEntryType.Error)

                                                                Return Nothing
                                                            Finally
                                                                ' The parent source is closed here before the inner
                                                                ' Finally closes slots 2 and 1.
                                                                recTBL.Close(aryrecTBL(3))
                                                            End Try
                                                        Else
                                                            ' When the parent source cannot be opened for the
                                                            ' copy, the run returns False. On the overwrite path
                                                            ' all three deletes have already run by then.
                                                            Log(32, recTBL.Exception, EventLogEntryType.Warning)

                                                            Return Nothing
                                                        End If

                                                        PBar(4, 0, "")

                                                        ' This call, like the step before it, is reached
                                                        ' only when every parent and sub-row has been
                                                        ' copied.
                                                        PBar(1, 0, "")

                                                    Case Else
                                                        '終了

                                                End Select

                                            Catch ex As Exception
                                                ' This catch covers exceptions from the prompt, the
                                                ' deletes and the copy that were not caught further
                                                ' in.
                                                Log(33, ex.Message, EventLogEntryType.Error)

                                                Return Nothing
                                            Finally
                                                ' Slot 2 is closed only when its open succeeded,
                                                ' which is when intGAId is above 0.
                                                If intGAId > 0 Then
                                                    recTBL.Close(aryrecTBL(2))
                                                End If
                                                ' Slot 1 is closed here, before the outer Finally
                                                ' closes slot 0.
                                                recTBL.Close(aryrecTBL(1))
                                            End Try
                                        Else
                                            ' A failed open of the sub-row target returns False
                                            ' before the user is prompted or anything is deleted.
                                            Log(34, recTBL.Exception, EventLogEntryType.Warning)

                                            Return Nothing
                                        End If
                                    Catch ex As Exception
                                        ' An exception while opening the sub-row target or during
                                        ' the inner Try's own cleanup is logged here.
                                        Log(35, ex.Message, EventLogEntryType.Error)

                                        Return Nothing
                                    Finally
                                        ' Slot 0 is closed last, on every path out of table 50.
                                        recTBL.Close(aryrecTBL(0))
                                    End Try
                                Else
                                    ' A failed parent target open is logged and returns False with
                                    ' nothing changed.
                                    Log(36, recTBL.Exception, EventLogEntryType.Warning)

                                    Return Nothing
                                End If

                                ' Table 50 screens reload through E400B rather than the E300
                                ' routines used for table 40. When M000Upd returns False the grids
                                ' are not reloaded, but True is still returned.
                                If M000B.M000Upd(wkFrm) Then
                                    tblcntl = CInt(wkFrm.FpSpread1.Tag)

                                    ' The parent grid is reloaded with the same keys that drove
                                    ' the copy, and its attachments follow for FpSpread1's active
                                    ' row.
                                    E400B.E400Mei(wkFrm, tblcntl, 20, bytKub, lngTbl, lngRec, 0)

                                    E400B.E400Ole(wkFrm, tblcntl, 20, bytKub, lngTbl, lngRec, wkFrm.FpSpread1.Sheets(0).ActiveRowIndex)

                                    ' The second grid's rows are loaded with FpSpread1's active
                                    ' row index, while its attachments use FpSpread2's own active
                                    ' row.
                                    tblcntl = CInt(wkFrm.FpSpread2.Tag)

                                    E400B.E400Mei(wkFrm, tblcntl, 20, bytKub, lngTbl, lngRec, wkFrm.FpSpread1.Sheets(0).ActiveRowIndex)

                                    E400B.E400Ole(wkFrm, tblcntl, 20, bytKub, lngTbl, lngRec, wkFrm.FPspread2.Sheets(0).ActiveRowIndex)
                                End If
                        End Select

                        ' The loop ends after the first matching screen, even when lngTbl matched
                        ' neither case.
                        Exit For
                    End With

                End If
            End If
        Next

        ' Reached after a finished copy, when no screen matched, or when lngTbl is neither 40 nor
        ' 50. Each logged failure has already returned False before this point.
        Return True
    End Function
End Module
