Imports System.Math
Imports System.IO
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6.Support
Imports ADODB
Imports System.Collections.Generic
Imports System.Data.SqlClient

Partial Module O000B
    ''' <summary>
    ''' Dispatches menu commands by mn0 (menu) and mn1 (item). mn2–mn4 are only passed on to
    ''' menu_Events. frm is late-bound, so every member used must exist on the form at run time.
    ''' </summary>
    Public Sub O000Mnu(ByRef frm As Object, _
                ByRef mn0 As Short, ByRef mn1 As Short, Optional ByRef mn2 As Short = 0, Optional ByRef mn3 As Short = 0, Optional ByRef mn4 As Short = 0)
        ' h serves only the save-as command, where it releases the t_1010 lock for the old lngUID
        ' before the form switches to the new id.
        Dim h As New Common.Data
        ' cmd runs only the DELETE statements of the delete command. Its CommandType and
        ' CommandText are set again before each Execute.
        Dim cmd As New ADODB_Processing.Command
        ' One wrapper drives both recordsets. It opens, moves, adds, updates and closes whichever
        ' element of rss it is given, and its Exception text is what gets logged when a call
        ' returns False.
        Dim rs As New ADODB_Processing.Recordset
        ' rss(0) is the insert target opened on the whole table, and rss(1) is the filtered
        ' source.
        Dim rss(3) As ADODB.Recordset
        ' strSQL holds each query as it is built. The target query for a table is replaced by the
        ' filtered source query before that source is opened.
        Dim strSQL As String
        ' s is reused: the new name in save-as, the candidate item name in paste, and the kind
        ' text read from SubItems(2) in display command 3.
        Dim s As String
        ' strControl starts empty, so the first selected item in display command 3 only records
        ' its control and is never compared.
        Dim strControl As String = ""
        ' strMessage is handed to T100Upd, and its content is put in front of the text of each
        ' template-update failure message.
        Dim strMessage As String = ""
        ' blnCancel has two uses. While the selection is rebuilt from selectItem it means no row
        ' matched. In display command 3 it then marks a clash of kinds or controls.
        Dim blnCancel As Boolean
        ' intKind starts at 0 and takes the first non-zero kind found among the selected items in
        ' display command 3.
        Dim intKind As Short
        ' tmpItem_Parameter is filled by TmpItemArray_Get for each entry while the labels are
        ' removed in the display-clear command.
        Dim tmpItem_Parameter As ModuB.TmpItem_Parameter
        ' blnClose starts False. The save commands set it only after every step succeeded. The
        ' exit command sets it when it activated another form.
        Dim blnClose As Boolean
        ' t000 is a fresh T000F for each save or save-as and is released at the end of that
        ' command.
        Dim t000 As T000F
        ' t001 starts at 0. After U000AddKey, it is used as the new id in every later call of
        ' save-as.
        Dim t001 As Integer

        ' mn0 picks the menu group and mn1 the command. In groups 0, 2, 3 and 7, and for any mn0
        ' not listed, an unhandled mn1 goes to menu_Events. In group 1 an unhandled mn1 does
        ' nothing.
        Select Case mn0
            Case 0 '閉じる
                Select Case mn1
                    Case 2 '閉じる
                        ' Close runs the form's own closing code before intCancel is read on the
                        ' next line, so the test sees the value that code left.
                        frm.Close()
                        If frm.intCancel = False Then
                            ' frm is ByRef, so this clears the caller's own variable. It is
                            ' skipped when the form set intCancel during Close, and the reference
                            ' is then kept.
                            frm = Nothing
                        End If
                    ' Both save paths store the data the same way and differ only in the T000F
                    ' confirmation, the PBar count and the mode change.
                    Case 3 '保存
                        ' Modes 0, 2 and -1 confirm through the T000F dialog and become mode 1
                        ' after a successful save. Modes 1 and 3 save directly.
                        Select Case frm.intMode
                            Case 0, 2, -1
                                ' PBar is called with -1 and the form caption before the steps,
                                ' with 4 after each step, and with 1 at the end. The second
                                ' argument is 9 here and 4 in the direct save.
                                Call PBar(-1, 9, frm.Text & " 保存中")
                                Call PBar(4, 0, "")
                                t000 = New T000F
                                ' T000Sho receives the tool number and the current lngUID, and the
                                ' dialog's intCancel decides below whether anything is saved.
                                Call T000Sho(t000, 1, 1, frm.intTool, frm.lngUID, Nothing)
                                ' Only an intCancel of 0 runs the save steps. Any other value
                                ' skips them all, leaves blnClose False and shows no message.
                                If t000.intCancel = 0 Then
                                    ' The steps run in the fixed order UpdKey, Del, Upd, and each
                                    ' runs only if the one before returned True. Only a failed
                                    ' UpdKey shows the message.
                                    If O000UpdKey(frm, 30, 0, 0, -1) = True Then
                                        Call PBar(4, 0, "")
                                        ' O000Del is reached only when O000UpdKey returned True.
                                        ' Its own False result stops the chain before O000Upd
                                        ' without any message.
                                        If O000Del(frm, 0) = True Then
                                            Call PBar(4, 0, "")
                                            If O000Upd(frm, 30, 0, 0, -1) = True Then
                                                ' O000PutMas runs only after O000UpdKey, O000Del and
                                                ' O000Upd have all returned True.
                                                Call O000PutMas(frm)
                                                blnClose = True
                                            End If
                                        End If
                                    Else
                                        Beep()
                                        MessageBox.Show("ﾃﾝﾌﾟﾚｰﾄを保存できませんでした。", "確認", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                                    End If
                                End If
                                ' The dialog reference is released whether or not the save ran,
                                ' and the progress calls below end the sequence in every case.
                                t000 = Nothing
                                Call PBar(4, 0, "")
                                Call PBar(1, 0, "")
                                ' blnClose is set only when all three steps succeed. Otherwise the
                                ' form stays marked as changed and keeps its mode.
                                If blnClose = True Then
                                    frm.intCancel = True
                                    frm.intChange = False
                                    frm.intMode = 1
                                End If
                            ' These modes skip the T000F dialog and start PBar with 4 instead of
                            ' 9. After success they clear intChange but leave intMode as it is.
                            Case 1, 3
                                Call PBar(-1, 4, frm.Text & " 保存中")
                                Call PBar(4, 0, "")
                                If O000UpdKey(frm, 30, 0, 0, -1) = True Then
                                    Call PBar(4, 0, "")
                                    If O000Del(frm, 0) = True Then
                                        Call PBar(4, 0, "")
                                        If O000Upd(frm, 30, 0, 0, -1) = True Then
                                            Call O000PutMas(frm)
                                            blnClose = True
                                        End If
                                    End If
                                Else
                                    Beep()
                                    MessageBox.Show("ﾃﾝﾌﾟﾚｰﾄを保存できませんでした。", "確認", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                                End If
                                Call PBar(4, 0, "")
                                Call PBar(1, 0, "")
                                If blnClose = True Then
                                    frm.intCancel = True
                                    frm.intChange = False
                                End If
                        End Select

                    Case 4 '名前つけて保存
                        ' The current name from ImText(0) is offered as the default, so confirming
                        ' without edits saves under the same name.
                        s = InputBox("新しい名称を入力してください。", "名前つけて保存", frm.ImText(0).Text)
                        ' An empty name, which is also what a cancelled InputBox returns, does
                        ' nothing.
                        If Len(s) > 0 Then
                            ' Nothing happens when U000AddKey returns False. Otherwise t001 holds
                            ' the id that the copy is saved under.
                            If U000AddKey(frm, t001) = True Then
                                Call PBar(-1, 9, s & " 保存中")
                                Call PBar(4, 0, "")
                                t000 = New T000F
                                ' The confirmation dialog is shown with the old lngUID still on
                                ' the form, because the switch to t001 happens only after the key
                                ' is stored.
                                Call T000Sho(t000, 1, 1, frm.intTool, frm.lngUID, Nothing)
                                If t000.intCancel = 0 Then
                                    ' The return value is not checked here. Only the later UpdKey
                                    ' result decides whether the save counts as done.
                                    Call O000Upd(frm, 30, 0, frm.intTool, t001)
                                    ' The new name goes onto the form before O000UpdKey runs and
                                    ' stays there even if that call fails.
                                    frm.ImText(0).Text = s
                                    frm.Text = s
                                    ' This call stores the key under t001. On success the old id's
                                    ' data is cleared and the form moves over to the new id. On
                                    ' failure the form keeps the old id.
                                    If O000UpdKey(frm, 30, 0, frm.intTool, t001) = True Then
                                        Call PBar(4, 0, "")
                                        ' These calls run while frm.lngUID still holds the old id,
                                        ' and their results are ignored.
                                        Call O000DelKey(frm, 30, 0, -1)
                                        Call PBar(4, 0, "")
                                        Call O000Del(frm, 30)

                                        ' UnLock gets the old lngUID, so it has to run before
                                        ' lngUID is replaced. A False result is logged as a
                                        ' warning and the save-as goes on.
                                        If h.UnLock(My.Settings.ADODB_ConnectionClass, "t_1010", frm.intTool, frm.lngUID) = False Then
                                            Log(1, h.Exception, EventLogEntryType.Warning)
                                        End If

                                        ' From here on, every call that reads frm.lngUID works on
                                        ' the new id, including the reload below.
                                        frm.lngUID = t001
                                        ' After the switch, the key and items are reloaded under
                                        ' the new id.
                                        If O000DelKey(frm, 30, 0, -1) = True Then
                                            ' O000Del and O000Get run only when both O000DelKey
                                            ' and O000GetKey return True. Otherwise the form keeps
                                            ' its current items under the new id.
                                            If O000GetKey(frm, 0, 30) = True Then
                                                Call O000Del(frm, 30)
                                                Call O000Get(frm, 0, 30)
                                            End If
                                        End If

                                        ' The same flags as in the save command are set, but here
                                        ' they follow a successful O000UpdKey alone.
                                        frm.intCancel = True
                                        frm.intChange = False

                                        ' Only modes 0, 2 and -1 move to mode 1, as in the save
                                        ' command.
                                        Select Case frm.intMode
                                            Case 0, 2, -1
                                                frm.intMode = 1
                                            Case 1, 3
                                        End Select
                                    Else
                                        Beep()
                                        MessageBox.Show("ﾃﾝﾌﾟﾚｰﾄを保存できませんでした。", "確認", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                                    End If
                                Else
                                    ' The dialog was cancelled, so the key made for t001 is
                                    ' removed again.
                                    Call O000DelKey(frm, 0, frm.intTool, t001)
                                End If
                                ' t000 is released and the progress calls run whether the dialog
                                ' was confirmed, cancelled or the key update failed.
                                t000 = Nothing
                                Call PBar(4, 0, "")
                                Call PBar(1, 0, "")
                            End If
                        End If
                    Case 5 '終了
                        ' frm itself is visited too, so a changed calling form is saved like any
                        ' other MDI child.
                        For Each f As Object In My.Application.OpenForms
                            ' Members are read late-bound. Every MDI child other than N100F must
                            ' expose intChange and intMode, or a MissingMemberException is thrown.
                            If f.Name <> "N100F" Then
                                ' Forms without an MDI parent, such as dialogs, are skipped, and
                                ' so is N100F by name.
                                If f.MDIParent Is Nothing = False Then
                                    ' Unchanged forms are not touched. Changed forms in modes 1
                                    ' and 3 are saved without being activated.
                                    If f.intChange = True Then
                                        Select Case f.intMode
                                            ' Forms in these modes take the save path that shows
                                            ' the T000F dialog. They are activated first, and
                                            ' blnClose makes the calling form come back to the
                                            ' front afterward.
                                            Case 0, 2, -1
                                                f.Activate()
                                                blnClose = True
                                            Case 1, 3
                                        End Select
                                        ' This saves each changed MDI child through this method's
                                        ' save command. It recurses with mn0 = 0 and mn1 = 3.
                                        Call O000Mnu(f, 0, 3, 0, 0, 0)
                                    End If
                                End If
                            End If
                        Next
                        ' The calling form is reactivated only after every open form was visited,
                        ' and only if one of them was activated for its dialog.
                        If blnClose = True Then
                            frm.Activate()
                        End If
                    ' Commands of this group that are not handled here go to menu_Events with all
                    ' five values.
                    Case Else
                        Call menu_Events(mn0, mn1, mn2, mn3, mn4)
                End Select
            Case 1 '編集
                Select Case mn1
                    Case 2 'コピー
                        ' ListView(0) is the item list. SubItems(1) carries the number matched
                        ' against selectItem, and SubItems(10) carries the row's int001.
                        Dim li As ListView = frm.ListView(0)
                        ' On tab 0 the selection is rebuilt from selectItem. On any other tab the
                        ' rows the user selected in the list are copied as they are.
                        If frm.TabControl1.SelectedIndex = 0 Then
                            blnCancel = True
                            For Each i As Object In li.Items
                                ' Each row is deselected before the check, so afterwards exactly
                                ' the rows matching some selectItem entry are selected.
                                i.Selected = False
                                For Each s1 As Object In frm.selectItem
                                    ' A row matches when the last four characters of SubItems(1),
                                    ' read as a Short, plus one equal a selectItem entry. Example:
                                    ' "...0005" gives 5 + 1 = 6, which matches entry 6. CShort
                                    ' throws if those four characters are not numeric.
                                    If s1.ToString = (CShort(Right(i.SubItems(1).Text, 4)) + 1).ToString Then
                                        i.Selected = True
                                        blnCancel = False
                                        Exit For
                                    End If
                                Next
                            Next
                        End If
                        ' This clears rows already stored under Work_ID, so a copy replaces the
                        ' previous one. If the clear fails, nothing is copied.
                        If O000Del(frm, My.Settings.Work_ID) = True Then
                            ' There are two passes, t_1012 first and then t_1013. Each pass
                            ' copies, for every selected item, that item's rows from the table of
                            ' the pass.
                            For Intex As Integer = 1012 To 1013
                                ' Format pads the table number to four digits, so the names are
                                ' t_1012 and t_1013.
                                strSQL = SQL_SELECT_FROM("t_" & VB6.Format(Intex, "0000"))
                                ' The target is opened dynamic and optimistic on the whole table
                                ' so that AddNew can append to it. If opening fails, that table is
                                ' skipped and the loop still tries the next one.
                                If rs.Open(My.Settings.ADODB_ConnectionClass, rss(0), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) = True Then
                                    Try
                                        ' All list rows are walked, but only the selected ones are
                                        ' copied. A selection with no rows copies nothing, after
                                        ' the Work_ID rows were already cleared.
                                        For Each i1 As Object In li.Items
                                            If i1.Selected = True Then
                                                ' SubItems(10) holds the item's int001. It goes into
                                                ' the SQL text unquoted, so it has to be numeric.
                                                strSQL = SQL_SELECT_FROM("t_" & VB6.Format(Intex, "0000")) & " WHERE tin000 = " & frm.intTool + 30 & " AND int000 = " & frm.lngUID & " AND int001 = " & i1.SubItems(10).Text
                                                ' The source is opened forward-only and read-only,
                                                ' once per selected item, and closed again in the
                                                ' Finally below before the next item.
                                                If rs.Open(My.Settings.ADODB_ConnectionClass, rss(1), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) = True Then
                                                    Try
                                                        If rs.MoveFirst(rss(1)) = True Then
                                                            Do Until rss(1).EOF = True
                                                                ' If AddNew returns False, the source row is skipped
                                                                ' without a log entry and the loop moves on.
                                                                If rs.AddNew(rss(0)) = True Then
                                                                    ' Columns are matched by name. Source and target are
                                                                    ' the same table, so each source field exists in the
                                                                    ' target.
                                                                    For Each f As Object In rss(1).Fields
                                                                        rss(0).Fields(f.Name).Value = rss(1).Fields(f.Name).Value
                                                                    Next
                                                                    ' The copied row keeps every column, int001
                                                                    ' included. Only tin000 moves from intTool + 30 to
                                                                    ' intTool + Work_ID, which is where the paste
                                                                    ' command reads from.
                                                                    rss(0).Fields("tin000").Value = frm.intTool + My.Settings.Work_ID
                                                                    ' A failed row is logged and cancelled, and copying
                                                                    ' goes on with the next source row.
                                                                    If rs.Update(rss(0)) = False Then
                                                                        Log(2, rs.Exception, EventLogEntryType.Warning)
                                                                        Call rs.CancelUpdate(rss(0))
                                                                    End If
                                                                End If
                                                                ' MoveNext runs whether or not the row was added or
                                                                ' updated, so a single failing row never stops the
                                                                ' copy.
                                                                rss(1).MoveNext()
                                                            Loop
                                                        End If
                                                    Catch ex As Exception
                                                        ' An exception ends the copy of the current item
                                                        ' only. The Finally closes its source, and the outer
                                                        ' loop goes on with the next selected item.
                                                        Log(3, ex.Message, EventLogEntryType.Error)
                                                    Finally
                                                        Call rs.Close(rss(1))
                                                    End Try
                                                Else
                                                    Log(4, rs.Exception, EventLogEntryType.Warning)
                                                End If
                                            End If
                                        Next
                                    Catch ex As Exception
                                        Log(5, ex.Message, EventLogEntryType.Error)
                                    Finally
                                        ' The target is closed once per table pass, after all
                                        ' selected items of that table were copied or had failed.
                                        Call rs.Close(rss(0))
                                    End Try
                                Else
                                    Log(6, rs.Exception, EventLogEntryType.Warning)
                                End If
                            Next
                        End If
                    Case 3 '貼り付け
                        ' Paste does not look at the list selection. It inserts every row stored
                        ' under intTool + Work_ID for the current lngUID, and the list is used
                        ' only to check names.
                        Dim li As ListView = frm.ListView(0)
                        For Intex As Integer = 1012 To 1013
                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(Intex, "0000"))
                            ' As in copy, the whole table is opened as an appendable target, and
                            ' an open failure skips only that table's pass.
                            If rs.Open(My.Settings.ADODB_ConnectionClass, rss(0), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) = True Then
                                Try
                                    ' This reads the rows that the copy command stored under
                                    ' intTool + Work_ID. They are ordered by int001 so that the
                                    ' renumbered t_1012 rows keep their copied order.
                                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format(Intex, "0000")) & " WHERE tin000 = " & frm.intTool + My.Settings.Work_ID & " AND int000 = " & frm.lngUID & " ORDER BY int001"
                                    If rs.Open(My.Settings.ADODB_ConnectionClass, rss(1), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) = True Then
                                        Try
                                            If rs.MoveFirst(rss(1)) = True Then
                                                Do Until rss(1).EOF = True
                                                    If rs.AddNew(rss(0)) = True Then
                                                        For Each f As Object In rss(1).Fields
                                                            rss(0).Fields(f.Name).Value = rss(1).Fields(f.Name).Value
                                                        Next
                                                        ' The pasted rows move back to intTool + 30, the
                                                        ' offset the delete command and O000Itm read, so
                                                        ' they appear as ordinary items.
                                                        rss(0).Fields("tin000").Value = frm.intTool + 30
                                                        Select Case Intex
                                                            Case 1012
                                                                ' The counter is advanced before use, so each pasted
                                                                ' t_1012 row gets an int001 one above the counter's
                                                                ' previous value.
                                                                frm.t_1012_int001_Count = frm.t_1012_int001_Count + 1
                                                                rss(0).Fields("int001").Value = frm.t_1012_int001_Count
                                                                ' s starts as the copied name and is changed only
                                                                ' when an equal entry is found in the list.
                                                                s = rss(0).Fields("vch010").Value
                                                                Dim a As Integer
                                                                ' With an empty list nothing can clash, so the
                                                                ' copied name is kept unchanged.
                                                                If li.Items.Count = 0 Then
                                                                ElseIf li.FindItemWithText(s, True, 0, False) Is Nothing = False Then
                                                                    ' Digits are appended starting at 1 until no list
                                                                    ' entry matches. Example: with "Name" and "Name1"
                                                                    ' present, a goes 1 then 2, and the row gets
                                                                    ' "Name2".
                                                                    a = 1
                                                                    s = rss(0).Fields("vch010").Value & CType(a, String)
                                                                    Do While a > 0
                                                                        If li.FindItemWithText(s, True, 0, False) Is Nothing = True Then
                                                                            ' Setting a to -1 ends the loop. It is the only way
                                                                            ' out, so the loop goes on until a free suffix is
                                                                            ' found.
                                                                            a = -1
                                                                        Else
                                                                            a = a + 1
                                                                            s = rss(0).Fields("vch010").Value & CType(a, String)
                                                                        End If
                                                                    Loop
                                                                    ' Only a renamed value is written back. An unchanged
                                                                    ' name keeps the value already copied from the
                                                                    ' source.
                                                                    rss(0).Fields("vch010").Value = s
                                                                End If
                                                                ' tin020 is reset to 0 on every pasted t_1012 row,
                                                                ' whatever the copied value was.
                                                                rss(0).Fields("tin020").Value = 0
                                                            Case 1013
                                                                ' This reads the counter the t_1012 pass left
                                                                ' behind, so the 1012 pass must run before the 1013
                                                                ' pass. Every t_1013 row therefore gets the int001
                                                                ' of the last t_1012 row pasted. Example: with the
                                                                ' counter at 7 and two items pasted, the t_1012 rows
                                                                ' get 8 and 9 and every t_1013 row gets 9.
                                                                rss(0).Fields("int001").Value = frm.t_1012_int001_Count
                                                        End Select
                                                        ' A failed row is logged and cancelled. The counter
                                                        ' has already been advanced, so that int001 value is
                                                        ' skipped.
                                                        If rs.Update(rss(0)) = False Then
                                                            ' The failed row is cancelled so the next AddNew on
                                                            ' the same target starts clean.
                                                            Log(7, rs.Exception, EventLogEntryType.Warning)
                                                            Call rs.CancelUpdate(rss(0))
                                                        End If
                                                    End If
                                                    rss(1).MoveNext()
                                                Loop
                                            End If
                                        Catch ex As Exception
                                            Log(8, ex.Message, EventLogEntryType.Error)
                                        Finally
                                            ' Each table's source is closed in Finally, even when
                                            ' an exception cut the row loop short.
                                            Call rs.Close(rss(1))
                                        End Try
                                    Else
                                        Log(9, rs.Exception, EventLogEntryType.Warning)
                                    End If
                                Catch ex As Exception
                                    Log(10, ex.Message, EventLogEntryType.Error)
                                Finally
                                    Call rs.Close(rss(0))
                                End Try
                            Else
                                ' An open failure on one table is logged, and the other table's
                                ' pass still runs.
                                Log(11, rs.Exception, EventLogEntryType.Warning)
                            End If
                        Next
                        ' The template is refreshed after both tables. Rows already inserted stay
                        ' even if the refresh fails.
                        If T100Upd(frm, strMessage) = True Then

                            ' O000Set and then O000Itm rebuild the display. O000Itm removes the
                            ' old labels and recreates them from the rows stored under intTool +
                            ' 30, which now include the pasted ones.
                            Call O000Set(frm, 30)
                            Call O000Itm(frm, 30)
                            ' The form is marked changed only when O000Tmp returns True. The
                            ' inserted rows stay in either case.
                            If O000Tmp(frm) = True Then
                                frm.intChange = True
                            End If
                        Else
                            Beep()
                            MessageBox.Show(strMessage & "　テンプレートを更新できませんでした。 ", "確認", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                        End If

                    Case 5 '書換え
                        Dim t100 As New T100F
                        ' T100Sho shows the T100F dialog for this form. Only an intCancel of 0
                        ' leads to T100Upd and the reload.
                        T100Sho(t100, frm)
                        If t100.intCancel = 0 Then
                            If T100Upd(frm, strMessage) = True Then
                                Call O000Set(frm, 30)
                                Call O000Itm(frm, 30)
                                If O000Tmp(frm) = True Then
                                    frm.intChange = True
                                    ' After a successful rewrite, this method calls itself with
                                    ' the display-clear command (1, 11), which closes the framers
                                    ' and goes through the C000F dialog.
                                    Call O000Mnu(frm, 1, 11, 0, 0, 0)
                                End If
                            Else
                                Beep()
                                MessageBox.Show(strMessage & "　テンプレートを更新できませんでした。 ", "確認", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                            End If
                        End If
                        t100 = Nothing
                    Case 6 '削除
                        Dim li As ListView = frm.ListView(0)
                        ' The selection is rebuilt from selectItem on tab 0 as in copy. On other
                        ' tabs the list's own selection is what gets deleted.
                        If frm.TabControl1.SelectedIndex = 0 Then
                            blnCancel = True
                            For Each i As Object In li.Items
                                i.Selected = False
                                For Each s1 As Object In frm.selectItem
                                    If s1.ToString = (CShort(Right(i.SubItems(1).Text, 4)) + 1).ToString Then
                                        i.Selected = True
                                        blnCancel = False
                                        Exit For
                                    End If
                                Next
                            Next
                        End If
                        ' inta counts the selected rows and is used both to decide whether
                        ' anything is selected and in the confirmation text.
                        Dim inta As Integer
                        For Each w As Object In li.Items
                            If w.Selected = True Then
                                inta = inta + 1
                            End If
                        Next
                        ' The count is taken after the selection was rebuilt from selectItem on
                        ' tab 0.
                        If inta = 0 Then
                            Beep()
                            MessageBox.Show("削除する項目が選択されていません。", "確認", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                        Else
                            Beep()
                            ' The default button is No. The answer is also stored in Q000F_Action.
                            My.Settings.Q000F_Action = MessageBox.Show("これらの " & VB6.Format(inta, "") & "個の項目を削除してもよろしいですか。", "確認", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2)
                            ' Only Yes deletes. No, or any other result, leaves the data as it is.
                            Select Case My.Settings.Q000F_Action
                                Case System.Windows.Forms.DialogResult.Yes
                                    For Each w As Object In li.Items
                                        If w.Selected = True Then
                                            ' Each selected item causes two DELETE statements, one
                                            ' per table. Both are keyed on tin000 = intTool + 30,
                                            ' lngUID and the row's int001 from SubItems(10).
                                            cmd.CommandType = CommandTypeEnum.adCmdText
                                            ' Both tables are cleared for each selected item. A
                                            ' failed delete is logged and the loop goes on.
                                            cmd.CommandText = "DELETE FROM t_1012 WHERE tin000 = " & frm.intTool + 30 & " AND int000 = " & frm.lngUID & " AND int001 = " & w.SubItems(10).Text
                                            If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) = True Then
                                            Else
                                                Log(12, cmd.Exception, EventLogEntryType.Warning)
                                            End If
                                            cmd.CommandType = CommandTypeEnum.adCmdText
                                            cmd.CommandText = "DELETE FROM t_1013 WHERE tin000 = " & frm.intTool + 30 & " AND int000 = " & frm.lngUID & " AND int001 = " & w.SubItems(10).Text
                                            If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) = True Then
                                            Else
                                                Log(13, cmd.Exception, EventLogEntryType.Warning)
                                            End If
                                        End If
                                    Next
                                    ' T100Upd runs once, after all deletes, whether or not each
                                    ' statement succeeded.
                                    If T100Upd(frm, strMessage) = True Then
                                        ' O000MouseDown is called with -1 and zeros before O000Set
                                        ' and O000Itm rebuild the labels.
                                        Call O000MouseDown(frm, -1, 0, 0, 0)
                                        Call O000Set(frm, 30)
                                        Call O000Itm(frm, 30)
                                        If O000Tmp(frm) = True Then
                                            Dim st As Int16
                                            ' st starts as the kind stored in the Tag, is passed
                                            ' to T100Chk, and is read back afterwards for the new
                                            ' text and Tag.
                                            st = CType(frm.ImText(11).Tag, Global.System.Int16)
                                            ' After a delete, the kind shown in ImText(11) is
                                            ' replaced only when T100Chk returns True.
                                            If T100Chk(frm, 0, st) = True Then
                                                frm.ImText(11).Text = ModuB.Kind_Get(st)
                                                frm.ImText(11).Tag = st
                                            End If
                                            frm.intChange = True
                                        End If
                                    Else
                                        Beep()
                                        MessageBox.Show(strMessage & "　テンプレートを更新できませんでした。 ", "確認", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                                    End If
                                Case System.Windows.Forms.DialogResult.No

                            End Select
                        End If
                    Case 7 '全て選択
                        Dim li As ListView = frm.ListView(0)
                        ' Every row is selected regardless of the tab, and selectItem is not
                        ' changed.
                        For Each i As Object In li.Items
                            i.Selected = True
                        Next
                    Case 11 '表示クリア
                        Dim intI As Short
                        ' The last tab page is not visited. Every other page must contain
                        ' "Panel<n>" holding "AxFramer<n>", or Close is called on Nothing.
                        For intI = 0 To frm.TabPageArray_Count - 2
                            ' The pages are looked up by name. Page n must hold "Panel" followed
                            ' by n, and that panel must hold "AxFramer" followed by n.
                            Dim pnl As Panel = CType(frm.TabControl2.TabPages(intI).Controls("Panel" & intI), Panel)
                            Dim axf As AxDSOFramer.AxFramerControl = CType(pnl.Controls("AxFramer" & intI), AxDSOFramer.AxFramerControl)
                            ' Every framer is closed before the workbook file is opened in Excel
                            ' below.
                            axf.Close()
                            axf = Nothing
                            pnl = Nothing
                        Next
                        ' Only O000F and J000F get the template change call. A form with any other
                        ' name skips this step and still goes on to Excel.
                        Select Case frm.Name
                            Case "O000F"
                                Call O000TmpCha(frm, True)
                            Case "J000F"
                                Call J000TmpCha(frm, True)
                        End Select

                        Dim fc = New C000F()
                        ' A new C000F is created just above, so this branch starts Excel unless
                        ' C000F supplies an instance itself.
                        If fc.cAppExcel Is Nothing Then
                            fc.cAppExcel = CType(CreateObject("Excel.Application"), Microsoft.Office.Interop.Excel.Application)
                            ' An Excel started here is made visible so that the user can edit the
                            ' workbook while C000F is shown.
                            fc.cAppExcel.Visible = True
                        End If

                        fc.cAppExcel.DisplayFormulaBar = True

                        ' The workbooks collection and the opened book are kept on fc.
                        fc.cBooksExcel = fc.cAppExcel.Workbooks
                        ' The file must already exist in the temp folder under
                        ' Manufacturer\ProductName with the name frm.strFile.
                        fc.cBookExcel = fc.cBooksExcel.Open(System.IO.Path.GetTempPath() & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile)
                        ' Gridlines and headings are switched on in the first window of the opened
                        ' book.
                        fc.cBookExcel.Windows(1).DisplayGridlines = True
                        fc.cBookExcel.Windows(1).DisplayHeadings = True
                        Try
                            ' AppActivate raises an error when no window has that caption.
                            AppActivate(fc.cAppExcel.Caption)
                        Catch ex As Exception
                            Log(1, ex.Message, EventLogEntryType.Error)
                        End Try
                        ' This blocks until C000F closes. The template is rebuilt only when it
                        ' returns OK.
                        If fc.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                            ' O000TmpUpd must succeed before T100Upd runs. Its own failure shows
                            ' the message without strMessage.
                            If O000TmpUpd(frm) = True Then
                                If T100Upd(frm, strMessage) = True Then
                                    Dim intJ As Short
                                    ' Items with intInd > 0 have a label named "newLabel<intInd>"
                                    ' on their tab page. It is removed before the arrays are
                                    ' cleared.
                                    For intJ = 0 To frm.TmpItemArray_Count - 1
                                        ' Each entry is read into tmpItem_Parameter. intTab gives
                                        ' the page and intInd the label's number.
                                        Call frm.TmpItemArray_Get(intJ, tmpItem_Parameter)
                                        If tmpItem_Parameter.intInd > 0 Then
                                            intI = tmpItem_Parameter.intTab
                                            ' The label name is built the same way O000Itm builds
                                            ' it, "newLabel" plus the index, so each label it
                                            ' created is found here.
                                            Dim newLabel As Label = CType(frm.TabControl2.TabPages(intI).Controls("newLabel" + tmpItem_Parameter.intInd.ToString()), Label)
                                            frm.TabControl2.TabPages(intI).Controls.Remove(newLabel)
                                            ' Dispose is called only for a label that was found.
                                            ' An entry without a label is passed over.
                                            If newLabel IsNot Nothing Then newLabel.Dispose()
                                        End If
                                    Next
                                    ' The item array is emptied before the rebuild. O000Itm
                                    ' empties it again itself before reading.
                                    frm.TmpItemArray_ReDim(0)
                                    ' The current tab index is saved, and the form moves to tab 0
                                    ' before the tabs are unloaded and rebuilt.
                                    intI = frm.TabControl2.SelectedIndex
                                    ' blnShown stays False for the whole unload and rebuild and is
                                    ' set True only after the saved tab was restored.
                                    frm.blnShown = False
                                    If intI > 0 Then
                                        frm.TabControl2.SelectTab(0)
                                    End If
                                    ' UnLoad_Tab runs with tab 0 selected, and the tab, sheet
                                    ' column and sheet row arrays and selectItem are reset
                                    ' afterwards.
                                    Call UnLoad_Tab(frm)

                                    frm.TabPageArray_ReDim(0)
                                    Call frm.SheetColumnArray_ReDim(0, 0)
                                    Call frm.SheetRowArray_ReDim(0, 0)
                                    frm.selectItem.Clear()
                                    ' O000Tab must run before O000Itm, because O000Itm reads and
                                    ' writes TabPageArray entries for each row's page.
                                    Call O000Tab(frm)
                                    Call O000Set(frm, 30)
                                    Call O000Itm(frm, 30)
                                    ' The saved tab is restored only if it still exists after the
                                    ' rebuild. Otherwise tab 0 stays selected.
                                    If intI > 0 And intI < frm.TabControl2.TabPages.Count Then frm.TabControl2.SelectTab(intI)

                                    frm.blnShown = True


                                    ' Only O000F and J000F are marked changed after a successful
                                    ' template call. Other names are rebuilt without that flag.
                                    Select Case frm.Name
                                        Case "O000F"
                                            If O000Tmp(frm) = True Then
                                                frm.intChange = True
                                            End If
                                        Case "J000F"
                                            If J000Tmp(frm) = True Then
                                                frm.intChange = True
                                            End If
                                    End Select

                                Else
                                    Beep()
                                    MessageBox.Show(strMessage & "　テンプレートを更新できませんでした。", "確認", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                                End If
                            Else
                                Beep()
                                MessageBox.Show("テンプレートを更新できませんでした。", "確認", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                            End If

                        End If
                        ' fc is released here. Excel and the opened book are not closed by this
                        ' command.
                        fc = Nothing

                    Case 12 '再表示
                        Dim t100 As New T100F
                        ' This runs the same dialog as the rewrite command, but also handles
                        ' J000F.
                        T100Sho(t100, frm)
                        If t100.intCancel = 0 Then
                            If T100Upd(frm, strMessage) = True Then
                                Call O000Set(frm, 30)
                                Call O000Itm(frm, 30)
                                ' Each of the two form names uses its own template call before the
                                ' display-clear command runs. A form with another name is reloaded
                                ' but neither marked changed nor cleared.
                                Select Case frm.Name
                                    Case "O000F"
                                        If O000Tmp(frm) = True Then
                                            frm.intChange = True
                                            Call O000Mnu(frm, 1, 11, 0, 0, 0)
                                        End If
                                    Case "J000F"
                                        If J000Tmp(frm) = True Then
                                            frm.intChange = True
                                            Call O000Mnu(frm, 1, 11, 0, 0, 0)
                                        End If
                                End Select
                            Else
                                Beep()
                                MessageBox.Show(strMessage & "　テンプレートを更新できませんでした。 ", "確認", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                            End If
                        End If
                        t100 = Nothing
                    Case 15 '変換
                        ' a is passed to O000Hen: 0 for conversion toward card and -1 for
                        ' conversion toward document list.
                        Dim a As Short
                        ' A Tag of -1 is converted toward card (a = 0). Any other kind is
                        ' converted toward document list (a = -1).
                        If CType(frm.ImText(11).Tag, Global.System.Int16) = -1 Then
                            My.Settings.Q000F_Action = MessageBox.Show(frm.ImText(11).Text & "から" & " カードへ区分の変換します。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2)
                            a = 0
                        Else
                            My.Settings.Q000F_Action = MessageBox.Show(frm.ImText(11).Text & "から" & " 書類一覧へ区分の変換します。" & vbCr & vbCr & "カード項目以外は削除されます。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2)
                            a = -1
                        End If
                        ' Only Yes converts. No, or any other answer, leaves the items unchanged.
                        Select Case My.Settings.Q000F_Action
                            Case System.Windows.Forms.DialogResult.Yes
                                ' Items that are not card items are deleted before O000Hen runs,
                                ' as the confirmation message warns.
                                If a = -1 Then
                                    Call O000HenDel(frm)
                                End If
                                ' O000Hen runs for both directions, after O000HenDel when a is -1.
                                ' The display is rebuilt only if T100Upd then returns True.
                                Call O000Hen(frm, a)

                                If T100Upd(frm, strMessage) = True Then

                                    Call O000Set(frm, 30)
                                    Call O000Itm(frm, 30)

                                    If O000Tmp(frm) = True Then
                                        frm.intChange = True
                                    End If

                                Else
                                    Beep()
                                    MessageBox.Show(strMessage & "　テンプレートを更新できませんでした。 ", "確認", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                                End If
                            Case System.Windows.Forms.DialogResult.No

                        End Select

                    Case 40 '項目名編集
                        Dim li As ListView = frm.ListView(0)
                        ' Nothing is edited when no row is selected, and the information message
                        ' is shown instead.
                        If li.SelectedItems.Count = 0 Then
                            Beep()
                            MessageBox.Show("対象の項目が選択されていません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            ' Only the first selected item is edited. BeginEdit needs the
                            ' ListView's LabelEdit to be True.
                            li.SelectedItems(0).BeginEdit()
                        End If
                    Case 60 '格子のみ表示
                        ' Each call flips the stored value, so choosing the command twice returns
                        ' to the starting state.
                        If My.Settings.O000F_Grid_LeftTop = True Then
                            My.Settings.O000F_Grid_LeftTop = False
                        Else
                            My.Settings.O000F_Grid_LeftTop = True
                        End If
                        ' The toggle is written to settings at once, so it persists across runs.
                        My.Settings.Save()
                    Case 61 '新様式
                        ' This toggles the second grid setting in the same way and saves it at
                        ' once.
                        If My.Settings.O000F_Grid_WidthHeight = True Then
                            My.Settings.O000F_Grid_WidthHeight = False
                        Else
                            My.Settings.O000F_Grid_WidthHeight = True
                        End If
                        My.Settings.Save()
                End Select
            Case 2 '表示
                Select Case mn1
                    Case 0 '操作履歴
                        Call menu_Events(mn0, mn1, mn2, mn3, mn4)
                        ' menu_Events runs before O000Aba.
                        Call O000Aba(frm)
                    Case 3
                        Dim li As ListView = frm.ListView(0)
                        ' On other tabs the ListView selection is used as it stands, and blnCancel
                        ' stays False.
                        If frm.TabControl1.SelectedIndex = 0 Then
                            ' blnCancel stays True unless some row matches a selectItem entry. The
                            ' message below is then shown.
                            blnCancel = True
                            For Each i As Object In li.Items
                                i.Selected = False
                                For Each s1 As Object In frm.selectItem
                                    If s1.ToString = (CShort(Right(i.SubItems(1).Text, 4)) + 1).ToString Then
                                        i.Selected = True
                                        blnCancel = False
                                        Exit For
                                    End If
                                Next
                            Next
                        End If
                        ' The message appears when the list is empty or, on tab 0, when no row
                        ' matched selectItem. Otherwise the check of kinds and controls begins.
                        If li.Items.Count = 0 Or blnCancel = True Then
                            Beep()
                            MessageBox.Show("項目がありません。項目選択してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            ' blnCancel is reset here and from now on means that the selected
                            ' items' kinds or controls clash.
                            blnCancel = False
                            For Each i As Object In li.Items
                                If i.Selected = True Then
                                    ' Selected rows with an empty SubItems(2) are skipped
                                    ' entirely. They take part in neither the kind check nor the
                                    ' control check.
                                    If Len(i.SubItems(2).Text) > 0 Then
                                        If i.SubItems(2).Text.IndexOf("_") > -1 Then
                                            ' The kind is the text before the first "_". Example:
                                            ' "12_abc" gives "12". Text without "_" is used whole.
                                            s = i.SubItems(2).Text.Substring(0, i.SubItems(2).Text.IndexOf("_"))
                                        Else
                                            s = i.SubItems(2).Text
                                        End If
                                        ' Kind 0 is ignored. All non-zero kinds must either be
                                        ' equal or all fall in the group -1, 1, 2, 3, 10–19.
                                        ' Otherwise the loop stops with blnCancel set.
                                        If intKind <> Kind_Put(s) Then
                                            Select Case Kind_Put(s)
                                                Case 0
                                                Case Else
                                                    '区分:
                                                    Select Case intKind
                                                        Case 0
                                                            intKind = Kind_Put(s)
                                                        Case -1, 1, 2, 3, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19
                                                            Select Case Kind_Put(s)
                                                                Case -1, 1, 2, 3, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19
                                                                Case Else
                                                                    blnCancel = True
                                                                    Exit For
                                                            End Select
                                                        Case Else
                                                            blnCancel = True
                                                            Exit For
                                                    End Select
                                            End Select
                                        End If
                                        ' Checkbox and combo may be mixed with each other but not
                                        ' with any other control. Other controls mix freely. The
                                        ' first selected item only records its control.
                                        If strControl.Length > 0 Then
                                            ' Control_Put maps SubItems(3) to a control name that
                                            ' is compared with "checkbox" and "combo".
                                            Select Case ModuB.Control_Put(i.SubItems(3).Text)
                                                Case "checkbox", "combo"
                                                    'コントロール:
                                                    Select Case strControl
                                                        Case "checkbox", "combo"
                                                        Case Else
                                                            blnCancel = True
                                                            Exit For
                                                    End Select
                                                Case Else
                                                    Select Case strControl
                                                        Case "checkbox", "combo"
                                                            blnCancel = True
                                                            Exit For
                                                    End Select
                                            End Select
                                        End If
                                        ' strControl is overwritten with each checked item, so
                                        ' every item is compared with the one just before it.
                                        strControl = ModuB.Control_Put(i.SubItems(3).Text)
                                    End If
                                End If
                            Next
                            If blnCancel = False Then
                                ' The R000F dialog opens only when no clash was found. Its
                                ' intCancel of 0 reloads items and labels and marks the form
                                ' changed.
                                Dim r000 As New R000F
                                Call R000Sho(r000, frm)
                                If r000.intCancel = 0 Then
                                    Call O000Set(frm, 30)
                                    Call O000Itm(frm, 30)
                                    frm.intChange = True
                                End If
                                r000 = Nothing
                            Else
                                Beep()
                                MessageBox.Show("項目は、同じ区分またはコンボ、チェックを選択してから実行してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            End If
                        End If
                    Case 10 '表示
                        Dim li As ListView = frm.ListView(0)
                        ' This cycles Details → List → SmallIcon → LargeIcon → Details. Any other
                        ' view is left unchanged.
                        Select Case li.View
                            Case System.Windows.Forms.View.Details
                                li.View = System.Windows.Forms.View.List
                            Case System.Windows.Forms.View.List
                                li.View = System.Windows.Forms.View.SmallIcon
                            Case System.Windows.Forms.View.SmallIcon
                                li.View = System.Windows.Forms.View.LargeIcon
                            Case System.Windows.Forms.View.LargeIcon
                                li.View = System.Windows.Forms.View.Details
                        End Select
                    Case 11 '大アイコン
                        Dim li As ListView = frm.ListView(0)
                        ' The four commands below set the view directly, unlike the cycling
                        ' command above.
                        li.View = System.Windows.Forms.View.LargeIcon
                    Case 12 '小アイコン
                        Dim li As ListView = frm.ListView(0)
                        li.View = System.Windows.Forms.View.SmallIcon
                    Case 13 '一覧
                        Dim li As ListView = frm.ListView(0)
                        li.View = System.Windows.Forms.View.List
                    Case 14 '詳細
                        Dim li As ListView = frm.ListView(0)
                        li.View = System.Windows.Forms.View.Details
                    ' This command is handled by doing nothing, so it never reaches menu_Events.
                    Case 31
                    Case 40 '項目設定
                        ' After the R010F dialog only O000Set runs. The labels are not rebuilt
                        ' through O000Itm in this command.
                        Dim r010 As New R010F
                        Call R010Sho(r010, frm)
                        If r010.intCancel = 0 Then
                            Call O000Set(frm, 30)
                            frm.intChange = True
                        End If
                        r010 = Nothing
                    Case Else
                        Call menu_Events(mn0, mn1, mn2, mn3, mn4)
                End Select
            Case 3
                Select Case mn1
                    Case 90, 91
                        Dim h000 As New H000F
                        ' mn1 - 90 passes 0 for command 90 and 1 for command 91.
                        Call H000Sho(h000, 1, mn1 - 90, frm.intTool, frm.lngUID)
                        If h000.intCancel = 0 Then
                        End If
                        h000 = Nothing
                    Case Else
                        Call menu_Events(mn0, mn1, mn2, mn3, mn4)
                End Select
            Case 7
                Select Case mn1
                    Case 6 '再表示

                        Dim intI As Short
                        ' As in the display-clear command, the last tab page is skipped, and every
                        ' other page must hold its numbered panel and framer.
                        For intI = 0 To frm.TabPageArray_Count - 2
                            Dim pnl As Panel = CType(frm.TabControl2.TabPages(intI).Controls("Panel" & intI), Panel)
                            Dim axf As AxDSOFramer.AxFramerControl = CType(pnl.Controls("AxFramer" & intI), AxDSOFramer.AxFramerControl)
                            axf.Close()
                            axf = Nothing
                            pnl = Nothing
                        Next
                        Dim st As Short
                        ' O000Rep runs after all framers are closed and before the kind is read
                        ' from the Tag.
                        Call O000Rep(frm)
                        st = CType(frm.ImText(11).tag, Global.System.Int16)
                        ' Here the kind is replaced only when T100Chk returns False and the new
                        ' value differs from the Tag, and only then is the form marked changed.
                        If T100Chk(frm, 0, st) = False Then
                            If frm.ImText(11).tag <> st Then
                                frm.ImText(11).Text = ModuB.Kind_Get(st)
                                frm.ImText(11).tag = st
                                frm.intChange = True
                            End If
                        End If
                    Case 7 '名前つけて保存
                        ' O000File gets the form and handles this command on its own. Nothing else
                        ' here reacts to it.
                        Call O000File(frm)
                    Case Else
                        Call menu_Events(mn0, mn1, mn2, mn3, mn4)
                End Select
            Case Else

                ' Every group not listed above goes to menu_Events with all five values unchanged.
                Call menu_Events(mn0, mn1, mn2, mn3, mn4)
        End Select

    End Sub

End Module
