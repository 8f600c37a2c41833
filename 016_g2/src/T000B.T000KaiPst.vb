' Pastes a header record and its details, held in a work area of the same tables, under the tree
' node selected on the calling form, then redraws the tree and list. The work area is the rows
' whose tin000 equals the target tool plus My.Settings.Work_ID. The code locks the target table
' for the tool, appends a new header with the next free int000 and int002, and renames its title
' if a sibling already has it. It then gives the work header's detail rows new sequential ids
' through T000Upd and attaches them to the new header, and passes each child header in the work
' area to T000KaiPstSub. Every failure is logged with its own number and ends the call with False,
' and the Finally block still hides the progress bar and releases the lock.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module T000B
    ''' <summary>
    ''' frm is late bound (Option Strict Off). It must expose TreeView(0), ListView(0), intTool,
    ''' intData, Name and intChange, and a frm member when it is T200F. The function returns True
    ''' only when the lock was taken and no step exited early.
    ''' </summary>
    Public Function T000KaiPst(ByRef frm As Object) As Boolean
        Dim cnData As ADODB.Connection = Nothing
        Dim Rs As New ADODB_Processing.Recordset
        Dim cTool As New Common.Tool
        ' Six recordset slots, each with one role. 0 is the target table, opened for AddNew. 1 is
        ' the work header and 2 the target ids. 3 is the siblings under the selected node. 4 is
        ' reused three times: detail maximum, work details and work child headers. 5 is one target
        ' detail row.
        Dim aryTable(5) As ADODB.Recordset
        Dim Lock_Table_Name As String = ""
        Dim Lock_Mode_Table_Name As String = ""
        Dim sqlSel As String
        Dim aryField() As String
        Dim tre As TreeView = frm.TreeView(0)
        Dim lst As ListView = frm.ListView(0)
        Dim intTool_Past As Short
        Dim intData_Past As Short           '0:工程、1:工順
        Dim intNo_Copy As Integer           '複写元No
        Dim intNo_Past As Integer
        Dim intDetail_Copy As Integer
        Dim intDetail_Past As Integer
        Dim intNum_Copy As Integer
        Dim intNum_Past As Integer
        Dim intNum As Integer
        Dim strTitle As String              '工順タイトル
        Dim strTitleWork As String
        Dim flag As Short
        Dim itm As Object
        Dim f As Object = Nothing

        ' The result starts as False, so every Exit Function below reports failure.
        T000KaiPst = False
        intTool_Past = frm.intTool
        intData_Past = frm.intData
        ' intData picks the header table. For any value other than 0 or 1, Lock_Table_Name stays
        ' empty and the tool stays frm.intTool.
        Select Case intData_Past
            Case 0
                Lock_Table_Name = "t_0000"
            Case 1
                Lock_Table_Name = "t_1000"
                intTool_Past = Mid(tre.SelectedNode.Name, 2, 1)
                ' Pasting into tool 0 while N100F is in mode 2 is refused before any lock or
                ' database work, and the result stays False.
                If My.Forms.N100F.intMode = 2 And intTool_Past = 0 Then
                    Beep()
                    MessageBox.Show("標準へデータは貼り付けできません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Function
                End If
        End Select
        ' The form name chooses the connection and the form that shows the progress bar. Any other
        ' name leaves both f and cnData as Nothing.
        If frm.Name = "T000F" Then
            f = frm
            cnData = My.Settings.ADODB_ConnectionClass
        ElseIf frm.Name = "T200F" Then
            f = frm.frm
            cnData = My.Settings.ADODB_ConnectionClass_Other
        End If
        ' The lock covers one table and one tool. All work after it runs inside a Try whose
        ' Finally unlocks, so each early Exit Function still releases the lock.
        If cTool.Lock(cnData, Lock_Table_Name, intTool_Past) Then
            ' The node name from its third character on is the int000 of the node being pasted
            ' into. It becomes the new header's int001, which is its parent.
            intNo_Copy = Mid(tre.SelectedNode.Name, 3)
            ' The progress bar is shown here, and the Finally block resets it with (f, 4, 0) and
            ' (f, 1, 0).
            T000PBar(f, -1, 2, "貼り付け中")
            T000PBar(f, 4, 0, "")
            Try
                ' 工順設定  (複写元)
                sqlSel = ModuB.SQL_SELECT_FROM(Lock_Table_Name)
                ' The whole table is opened with optimistic locking only so the new header row can
                ' be added through it.
                If Rs.Open(cnData, aryTable(0), sqlSel, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                    Try
                        '明細数
                        sqlSel = ModuB.SQL_SELECT_FROM(Lock_Table_Name) & " WHERE tin000 = " & (intTool_Past + My.Settings.Work_ID) & " AND int001 = 0"
                        ' The work header is the top-level row (int001 = 0) of the work tool. Only
                        ' its first row is read: its int000 becomes intDetail_Copy and its vch010
                        ' the base title.
                        If Rs.Open(cnData, aryTable(1), sqlSel, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                            Try
                                ' If the work area has no header, nothing is written. The code
                                ' still falls through to the redraw and returns True.
                                If Not aryTable(1).BOF And Not aryTable(1).EOF Then
                                    intDetail_Copy = aryTable(1).Fields("int000").Value
                                    strTitle = aryTable(1).Fields("vch010").Value
                                    ' 最終レコードの識別No取得 (複写先)
                                    sqlSel = ModuB.SQL_SELECT_FROM(Lock_Table_Name) & " WHERE tin000 = " & intTool_Past & " ORDER BY int000"
                                    ' intNo_Past ends as the highest int000 of the target tool.
                                    ' With no rows it stays 0, so the new header gets 1.
                                    If Rs.Open(cnData, aryTable(2), sqlSel, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                                        Try
                                            If Rs.MoveLast(aryTable(2)) Then
                                                intNo_Past = aryTable(2).Fields("int000").Value
                                            End If
                                            ' 工順レコード取得
                                            aryField = New String() {"SELECT int002,vch010 FROM ", Lock_Table_Name, " WHERE tin000 = ", intTool_Past, " AND int001 = ", intNo_Copy, " ORDER BY int002"}
                                            sqlSel = String.Concat(aryField)
                                            ' aryTable(3) holds the rows already under the
                                            ' selected node. Its highest int002 sets the new row's
                                            ' order, and its titles are checked for duplicates.
                                            If Rs.Open(cnData, aryTable(3), sqlSel, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                Try
                                                    ' 最終レコードの識別No取得 (複写先)
                                                    If Rs.MoveLast(aryTable(3)) Then
                                                        ' With no siblings intDetail_Past stays 0, so the
                                                        ' new header gets int002 = 1.
                                                        intDetail_Past = aryTable(3).Fields("int002").Value
                                                    End If
                                                    '工順タイトル重複外し
                                                    intNum = 1
                                                    strTitleWork = strTitle
                                                    ' Each pass rescans every sibling title from the
                                                    ' first row. Sibling "A" and "A(2)" with base "A"
                                                    ' becomes "A(2)", then "A(3)", and the third pass
                                                    ' finds no match.
                                                    Do
                                                        flag = False
                                                        If Rs.MoveFirst(aryTable(3)) Then
                                                            Do While Not aryTable(3).EOF
                                                                If aryTable(3).Fields("vch010").Value = strTitleWork Then
                                                                    intNum = intNum + 1
                                                                    strTitleWork = strTitle & "(" & intNum & ")"
                                                                    flag = True
                                                                    ' This leaves only the inner scan. flag makes the
                                                                    ' outer loop rescan from the start, because the
                                                                    ' renamed title may match a row already passed.
                                                                    Exit Do
                                                                End If
                                                                aryTable(3).MoveNext()
                                                            Loop
                                                        End If
                                                    Loop While (flag)
                                                    ' 工順ヘッダ書き込み
                                                    If Rs.AddNew(aryTable(0)) Then
                                                        ' Both recordsets come from SQL_SELECT_FROM on the
                                                        ' same table, so every work-header column exists by
                                                        ' name in the target. The key columns are
                                                        ' overwritten just below.
                                                        For Each itm In aryTable(1).Fields
                                                            aryTable(0).Fields(itm.Name).Value = aryTable(1).Fields(itm.Name).Value
                                                        Next
                                                        ' tin000 comes from frm.intTool, not from
                                                        ' intTool_Past, which for intData 1 was parsed from
                                                        ' the node name.
                                                        aryTable(0).Fields("tin000").Value = frm.intTool
                                                        intNo_Past = intNo_Past + 1
                                                        aryTable(0).Fields("int000").Value = intNo_Past
                                                        aryTable(0).Fields("int001").Value = intNo_Copy
                                                        intDetail_Past = intDetail_Past + 1
                                                        aryTable(0).Fields("int002").Value = intDetail_Past
                                                        aryTable(0).Fields("vch010").Value = strTitleWork
                                                        ' If Update fails, the pending row is cancelled
                                                        ' before exit so the open recordset holds no
                                                        ' half-written record. The Finally blocks then close
                                                        ' the recordsets and unlock.
                                                        If Rs.Update(aryTable(0)) = False Then
                                                            g2.GlobB.Log(1, Rs.Exception, EventLogEntryType.Warning)
                                                            Rs.CancelUpdate(aryTable(0))
                                                            Exit Function
                                                        End If
                                                    Else
                                                        g2.GlobB.Log(2, Rs.Exception, EventLogEntryType.Warning)
                                                        Exit Function
                                                    End If
                                                    ' Each header table has its own detail table: t_0000
                                                    ' with t_0020, and t_1000 with t_1010.
                                                    Select Case intData_Past
                                                        Case 0 : Lock_Mode_Table_Name = "t_0020"
                                                        Case 1 : Lock_Mode_Table_Name = "t_1010"
                                                    End Select
                                                    ' 明細数
                                                    sqlSel = ModuB.SQL_SELECT_FROM(Lock_Mode_Table_Name) & " WHERE tin000 = " & intTool_Past & " ORDER BY int000"
                                                    ' intNum_Past starts at the highest detail int000 of
                                                    ' the target tool, or 0 when there is none. It is
                                                    ' the counter for the new detail ids.
                                                    If Rs.Open(cnData, aryTable(4), sqlSel, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                        Try
                                                            If Rs.MoveLast(aryTable(4)) Then
                                                                intNum_Past = aryTable(4).Fields("int000").Value
                                                            End If
                                                        Catch ex As Exception
                                                            g2.GlobB.Log(3, ex.Message, EventLogEntryType.Error)
                                                            Exit Function
                                                        Finally
                                                            Rs.Close(aryTable(4))
                                                        End Try
                                                    Else
                                                        g2.GlobB.Log(4, Rs.Exception, EventLogEntryType.Warning)
                                                        Exit Function
                                                    End If
                                                    ' レコードカウント
                                                    aryField = New String() {ModuB.SQL_SELECT_FROM(Lock_Mode_Table_Name), " WHERE tin000 = ", intTool_Past + My.Settings.Work_ID, " AND int000 > 0 AND int001 = ", intDetail_Copy, " ORDER BY int000"}
                                                    sqlSel = String.Concat(aryField)
                                                    ' These are the work details whose int001 is the
                                                    ' work header's int000, with int000 above 0, in id
                                                    ' order.
                                                    If Rs.Open(cnData, aryTable(4), sqlSel, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                        Try
                                                            If Rs.MoveFirst(aryTable(4)) Then
                                                                Do While Not aryTable(4).EOF
                                                                    intNum_Copy = aryTable(4).Fields("int000").Value
                                                                    ' New ids are sequential from the current maximum. A
                                                                    ' maximum of 40 with three work details gives 41, 42
                                                                    ' and 43.
                                                                    intNum_Past += 1
                                                                    ' T000Upd gets the work offset, the source id and
                                                                    ' the new id. A False result stops the paste with
                                                                    ' the header already written.
                                                                    If T000Upd(frm, My.Settings.Work_ID, 0, intNum_Copy, intNum_Past) = False Then
                                                                        Exit Function
                                                                    End If
                                                                    ' レコードカウント (複写先)
                                                                    aryField = New String() {ModuB.SQL_SELECT_FROM(Lock_Mode_Table_Name), " WHERE tin000 = ", intTool_Past, " AND int000 = ", intNum_Past.ToString}
                                                                    sqlSel = String.Concat(aryField)
                                                                    ' The target row with the new id is read back, and
                                                                    ' its int001 is set to the new header's id. If no
                                                                    ' such row exists, nothing changes and the loop goes
                                                                    ' on.
                                                                    If Rs.Open(cnData, aryTable(5), sqlSel, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                                                                        Try
                                                                            If Not aryTable(5).BOF And Not aryTable(5).EOF Then
                                                                                aryTable(5).Fields("int001").Value = intNo_Past
                                                                                If Rs.Update(aryTable(5)) = False Then
                                                                                    g2.GlobB.Log(5, Rs.Exception, EventLogEntryType.Warning)
                                                                                    Rs.CancelUpdate(aryTable(5))
                                                                                    Exit Function
                                                                                End If

                                                                            End If
                                                                        Catch ex As Exception
                                                                            g2.GlobB.Log(6, ex.Message, EventLogEntryType.Error)
                                                                            Exit Function
                                                                        Finally
                                                                            Rs.Close(aryTable(5))
                                                                        End Try
                                                                    Else
                                                                        g2.GlobB.Log(7, Rs.Exception, EventLogEntryType.Warning)
                                                                        Exit Function
                                                                    End If
                                                                    ' aryTable(5) is closed in the Finally above before
                                                                    ' the next id is looked up, so the slot is free
                                                                    ' again here.
                                                                    aryTable(4).MoveNext()
                                                                Loop
                                                            End If
                                                        Catch ex As Exception
                                                            g2.GlobB.Log(8, ex.Message, EventLogEntryType.Error)
                                                            Exit Function
                                                        Finally
                                                            Rs.Close(aryTable(4))
                                                        End Try

                                                    Else
                                                        g2.GlobB.Log(9, Rs.Exception, EventLogEntryType.Warning)
                                                        Exit Function
                                                    End If
                                                    ' The new header becomes the parent for the nested
                                                    ' copy. intNo_Past and intNum_Past carry the current
                                                    ' highest ids into T000KaiPstSub.
                                                    intNo_Copy = intNo_Past
                                                    aryField = New String() {ModuB.SQL_SELECT_FROM(Lock_Table_Name), " WHERE tin000 = ", intTool_Past + My.Settings.Work_ID, " AND int001 = ", intDetail_Copy.ToString, " ORDER BY int002"}
                                                    sqlSel = String.Concat(aryField)
                                                    ' These are the work headers whose parent is the
                                                    ' work header, in int002 order. Each one is copied
                                                    ' under the new header.
                                                    If Rs.Open(cnData, aryTable(4), sqlSel, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                        Try
                                                            If Rs.MoveFirst(aryTable(4)) Then
                                                                Do While Not aryTable(4).EOF
                                                                    ' intDetail_Copy is overwritten for each child.
                                                                    ' After this loop it no longer holds the work
                                                                    ' header's id.
                                                                    intDetail_Copy = aryTable(4).Fields("int000").Value
                                                                    '複写
                                                                    If T000KaiPstSub(frm, intTool_Past, intData_Past, intDetail_Copy, intNo_Copy, intNo_Past, intNum_Past) = False Then
                                                                        Exit Function
                                                                    End If
                                                                    aryTable(4).MoveNext()
                                                                Loop
                                                            End If
                                                        Catch ex As Exception
                                                            g2.GlobB.Log(10, ex.Message, EventLogEntryType.Error)
                                                            Exit Function
                                                        Finally
                                                            Rs.Close(aryTable(4))
                                                        End Try
                                                    Else
                                                        g2.GlobB.Log(11, Rs.Exception, EventLogEntryType.Warning)
                                                        Exit Function
                                                    End If
                                                Catch ex As Exception
                                                    g2.GlobB.Log(12, ex.Message, EventLogEntryType.Error)
                                                    Exit Function
                                                Finally
                                                    Rs.Close(aryTable(3))
                                                End Try

                                            Else
                                                g2.GlobB.Log(13, Rs.Exception, EventLogEntryType.Warning)
                                                Exit Function
                                            End If
                                        Catch ex As Exception
                                            g2.GlobB.Log(14, ex.Message, EventLogEntryType.Error)
                                            Exit Function
                                        Finally
                                            Rs.Close(aryTable(2))
                                        End Try

                                    Else
                                        g2.GlobB.Log(15, Rs.Exception, EventLogEntryType.Warning)
                                        Exit Function
                                    End If
                                End If
                            Catch ex As Exception
                                g2.GlobB.Log(16, ex.Message, EventLogEntryType.Error)
                                Exit Function
                            Finally
                                Rs.Close(aryTable(1))
                            End Try

                        Else
                            g2.GlobB.Log(17, Rs.Exception, EventLogEntryType.Warning)
                            Exit Function
                        End If

                    Catch ex As Exception
                        g2.GlobB.Log(18, ex.Message, EventLogEntryType.Error)
                        Exit Function
                    Finally
                        Rs.Close(aryTable(0))
                    End Try
                Else
                    g2.GlobB.Log(19, Rs.Exception, EventLogEntryType.Warning)
                    Exit Function
                End If
                ' The tree and the list are rebuilt from the selected node's name so the pasted
                ' header appears. The list is cleared first.
                T000Tre(frm, 0, tre.SelectedNode.Name)
                lst.Items.Clear()
                T000Lst(frm, 0, tre.SelectedNode.Name)
                ' The form is marked as changed once the paste and redraw are complete.
                frm.intChange = True

            Catch ex As Exception
                g2.GlobB.Log(20, ex.Message, EventLogEntryType.Error)
                Exit Function
            Finally
                '処理終了後、プログレスバーを非表示にする
                T000PBar(f, 4, 0, "")
                T000PBar(f, 1, 0, "")
                '------------------------------------------
                If cTool.UnLock(cnData, Lock_Table_Name, intTool_Past) = False Then
                    g2.GlobB.Log(21, cTool.Exception, EventLogEntryType.Warning)
                End If
            End Try
        Else
            ' The lock was refused: the failure is logged and the user is told that another
            ' machine is editing. Nothing is written, and the result stays False.
            g2.GlobB.Log(22, cTool.Exception, EventLogEntryType.Warning)
            Beep()
            MessageBox.Show("他の機械で編集中です。実行できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Function
        End If
        ' This line is reached only after the lock was taken and the Try finished without an early
        ' exit.
        T000KaiPst = True
    End Function
End Module
