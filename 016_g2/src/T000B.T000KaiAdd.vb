' Adds and deletes rows for a tree-and-list editor form that is passed in late-bound as Object.
' T000KaiAdd appends a new folder-style row under the tree's selected node. T000MeiDel removes
' each selected list item by calling T000MeiDelSub once per item. Each operation takes a lock
' through Common.Tool or Common.Data, keyed on table and tool number (and, for a single delete,
' the row id), then releases it in a Finally block. The connection is chosen from the form's Name
' (T000F or T200F) and the table from its intData. After a change, intChange is set on the form
' and the tree or list is rebuilt.
Partial Module T000B
    ''' <summary>
    ''' Returns True only when the new row was saved and the tree redrawn. Returns False when tool 0
    ''' is refused in mode 2, when the lock fails, or when any open, add or update step fails. If
    ''' intData is neither 0 nor 1, strTable stays empty and intTool stays 0.
    ''' </summary>
    Public Function T000KaiAdd(ByRef frm As Object) As Boolean

        '17/04/10 00:00 ADD START
        '(注意)追加先は末尾とする(int000=最大値+1にしないと新Qlikと違う動きになる)
        '17/04/10 00:00 ADD E N D

        Dim intTool As Short
        Dim company As New Common.Tool
        Dim adoCN As ADODB.Connection = Nothing
        Dim adoRecordset As New ADODB_Processing.Recordset
        Dim adoRS(1) As ADODB.Recordset
        Dim strSQL As String
        Dim strTable As String
        Dim strTaskNew As String
        Dim intNoMax As Integer
        Dim intNoMax_Kai As Integer
        Dim intMax As Integer
        Dim intCnt As Integer
        Dim tvw As System.Windows.Forms.TreeView = CType(frm.TreeView(0), System.Windows.Forms.TreeView)
        Dim intMeiNo As Short

        strTable = ""
        ' intData 0 uses t_0000 with the form's own intTool. intData 1 uses t_1000 with the tool
        ' taken from the second character of the selected node's name, so a node named "x3..."
        ' gives tool 3.
        intMeiNo = CType(frm.intData, Short)

        Select Case intMeiNo
            Case 0
                intTool = CType(frm.intTool, Short)
                strTable = "t_0000"
            Case 1
                intTool = CShort(Mid(tvw.SelectedNode.Name, 2, 1))
                strTable = "t_1000"
                ' In mode 2, tool 0 is rejected with a message that the standard hierarchy cannot
                ' be created. `And` evaluates both sides here, which is harmless because both are
                ' plain values.
                If N100F.intMode = 2 And intTool = 0 Then
                    Beep()
                    MessageBox.Show("標準の階層は作成できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
        End Select

        ' A form name other than T000F or T200F leaves adoCN as Nothing.
        Select Case frm.Name
            Case "T000F"
                adoCN = My.Settings.ADODB_ConnectionClass
            Case "T200F"
                adoCN = My.Settings.ADODB_ConnectionClass_Other
        End Select

        ' The lock covers the whole table for this tool. If it cannot be taken, the user is told
        ' the data is being edited on another machine.
        If company.Lock(adoCN, strTable, intTool) = True Then
            Try
                ' Rows for the tool are sorted by int000, so the last row holds the highest value.
                ' With no rows, intNoMax stays 0 and the new row gets int000 = 1.
                strSQL = SQL_SELECT_FROM(strTable) & " WHERE tin000 = " & intTool & " ORDER BY int000"
                If adoRecordset.Open(adoCN, adoRS(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                    Try
                        If adoRecordset.MoveLast(adoRS(0)) = True Then
                            intNoMax = (adoRS(0).Fields("int000").Value)
                        End If

                        '17/04/10 07:59 ADD START
                        intMax = CInt(Mid(tvw.SelectedNode.Name, 3))
                        '17/04/10 07:59 ADD E N D

                        strSQL = "SELECT int002,vch010 FROM " & strTable & " WHERE tin000 = " & intTool & " AND int001 = " & intMax & " ORDER BY int002"
                        ' Reads the siblings: rows whose int001 equals the number parsed from the
                        ' selected node name starting at its third character (for example "xx12"
                        ' gives 12). They are sorted by int002, so the last row gives the highest
                        ' child position.
                        If adoRecordset.Open(adoCN, adoRS(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly) = True Then
                            Try
                                ' Starting from 0 means a parent with no children gives its first
                                ' child int002 = 1.
                                intNoMax_Kai = 0

                                If adoRecordset.MoveLast(adoRS(1)) = True Then
                                    intNoMax_Kai = (adoRS(1).Fields("int002").Value)
                                End If

                                ' The name search starts from the base name. Each time a sibling
                                ' already uses the candidate, the counter rises and the scan
                                ' restarts from the first sibling. Example: if siblings hold the
                                ' base name and "(2)", the candidate becomes "(2)", then "(3)",
                                ' and "(3)" is used.
                                intCnt = 1
                                strTaskNew = "新しいﾌｫﾙﾀﾞ"

Retry:
                                If adoRecordset.MoveFirst(adoRS(1)) = True Then
                                    Do Until adoRS(1).EOF = True

                                        If adoRS(1).Fields("vch010").Value = strTaskNew Then
                                            intCnt = intCnt + 1
                                            strTaskNew = "新しいﾌｫﾙﾀﾞ" & "(" & intCnt & ")"
                                            GoTo Retry
                                        End If

                                        adoRS(1).MoveNext()
                                    Loop
                                End If

                                ' The new row gets tin000 = tool, int000 = table-wide maximum + 1,
                                ' int001 = parent number, int002 = sibling maximum + 1, and vch010
                                ' = the unique name found above.
                                If adoRecordset.AddNew(adoRS(0)) = True Then

                                    'keyを設定
                                    adoRS(0).Fields("tin000").Value = intTool
                                    intNoMax = intNoMax + 1
                                    adoRS(0).Fields("int000").Value = intNoMax

                                    '17/04/10 07:58 ADD START
                                    adoRS(0).Fields("int001").Value = intMax
                                    '17/04/10 07:58 ADD E N D

                                    intNoMax_Kai = intNoMax_Kai + 1
                                    adoRS(0).Fields("int002").Value = intNoMax_Kai

                                    adoRS(0).Fields("vch010").Value = strTaskNew

                                    ' On success, the form is marked changed and T000Tre rebuilds
                                    ' the tree at the selected node. On failure, the pending add
                                    ' is cancelled after the user is told the data is in use and
                                    ' asked to retry.
                                    If adoRecordset.Update(adoRS(0)) = True Then
                                        frm.intChange = True
                                        T000Tre(frm, 0, tvw.SelectedNode.Name)
                                    Else
                                        Log(1, adoRecordset.Exception, EventLogEntryType.Warning)
                                        Beep()
                                        MessageBox.Show("他で使用中です。再度実行してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                        adoRecordset.CancelUpdate(adoRS(0))
                                        Return False
                                    End If
                                Else
                                    ' A failed AddNew is only logged; no message is shown.
                                    Log(2, adoRecordset.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If

                            Catch ex As Exception
                                Log(3, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                ' Runs on every exit, including the Return statements inside the
                                ' Try, so the sibling recordset is always closed before the main
                                ' one.
                                adoRecordset.Close(adoRS(1))
                            End Try
                        Else
                            Log(4, adoRecordset.Exception, EventLogEntryType.Warning)
                            Return False
                        End If
                    Catch ex As Exception
                        Log(5, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        adoRecordset.Close(adoRS(0))
                    End Try
                Else
                    Log(6, adoRecordset.Exception, EventLogEntryType.Warning)
                    Return False
                End If
            Catch ex As Exception
                Log(7, ex.Message, EventLogEntryType.Error)
                Return False
            Finally

                ' Runs whenever the lock was taken, even after a Return False inside the Try. An
                ' unlock failure is only logged and does not change the result.
                If company.UnLock(adoCN, strTable, intTool) = True Then
                Else
                    Log(8, company.Exception, EventLogEntryType.Warning)
                End If

            End Try
        Else
            Log(9, company.Exception, EventLogEntryType.Warning)
            Beep()
            MessageBox.Show("他の機械で編集中です。実行できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Counts the selected list items and asks a Yes/No question that defaults to No; the answer is
    ''' stored in My.Settings.Q000F_Action. Answering No changes nothing and still returns True.
    ''' </summary>
    Public Function T000MeiDel(ByRef frm As Object) As Boolean

        Dim intTool As Short
        Dim intData As Short
        Dim company As New Common.Tool
        Dim adoCN As ADODB.Connection = Nothing
        Dim strTable As String = ""
        Dim tvw As System.Windows.Forms.TreeView = CType(frm.TreeView(0), System.Windows.Forms.TreeView)
        Dim lst As System.Windows.Forms.ListView = CType(frm.ListView(0), System.Windows.Forms.ListView)
        Dim intMaxCnt As Integer
        Dim obj As Object = Nothing
        Dim item As System.Windows.Forms.ListViewItem

        For Each item In lst.Items
            If item.Selected = True Then
                intMaxCnt = intMaxCnt + 1
            End If
        Next

        ' The count appears in the prompt; with zero items selected the prompt is still shown.
        My.Settings.Q000F_Action = MessageBox.Show(intMaxCnt & "件のデータを削除します。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        Select Case My.Settings.Q000F_Action
            Case MsgBoxResult.Yes
                intData = CType(frm.intData, Short)
                Select Case intData
                    Case 0
                        intTool = CType(frm.intTool, Short)
                        strTable = "t_0000"
                    Case 1
                        intTool = CShort(Mid(tvw.SelectedNode.Name, 2, 1))
                        strTable = "t_1000"
                        If N100F.intMode = 2 And intTool = 0 Then
                            Beep()
                            MessageBox.Show("標準のデータは削除できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return False
                        End If
                End Select
                ' obj is the progress-bar target: the form itself for T000F, or its frm member for
                ' T200F.
                Select Case frm.Name
                    Case "T000F"
                        obj = frm
                        adoCN = My.Settings.ADODB_ConnectionClass
                    Case "T200F"
                        obj = frm.frm
                        adoCN = My.Settings.ADODB_ConnectionClass_Other
                End Select

                If company.Lock(adoCN, strTable, intTool) = True Then

                    ' The progress display is given the caption 削除中 before the loop and reset in
                    ' the Finally block.
                    T000PBar(obj, -1, 2, "削除中")
                    T000PBar(obj, 4, 0, "")

                    Try

                        For Each item In lst.Items

                            If item.Selected = True Then

                                ' The row id is the item name from its third character on (for
                                ' example "xx57" gives 57). It is passed to T000MeiDelSub through
                                ' frm.lngUID rather than as an argument.
                                frm.lngUID = CInt(Mid(item.Name, 3))

                                ' The first failed item stops the loop and returns False; rows
                                ' already deleted stay deleted.
                                If T000MeiDelSub(frm, intTool, intData) = False Then
                                    Return False
                                End If

                            End If

                        Next

                    Catch ex As Exception
                        Log(1, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        ' Runs even after a failure or an early return. The list is cleared and
                        ' reloaded through T000Lst, the form is marked changed, the progress
                        ' display is reset, and the table lock is released.
                        lst.Items.Clear()

                        T000Lst(frm, 0, tvw.SelectedNode.Name)

                        frm.intChange = True

                        T000PBar(obj, 4, 0, "")
                        T000PBar(obj, 1, 0, "")

                        If company.UnLock(adoCN, strTable, intTool) = True Then
                        Else
                            Log(2, company.Exception, EventLogEntryType.Warning)
                        End If

                    End Try
                Else
                    Log(3, company.Exception, EventLogEntryType.Warning)
                    Beep()
                    MessageBox.Show("他の機械で編集中です。実行できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
            Case MsgBoxResult.No
        End Select

        Return True

    End Function

    ''' <summary>
    ''' Deletes one row, keyed by intTool and frm.lngUID, from t_0020 (intData 0) or t_1010 (intData
    ''' 1). Related data is removed first through E000DelSub or O000Del. Returns False if the row is
    ''' open, locked, missing, or any step fails.
    ''' </summary>
    Public Function T000MeiDelSub(ByRef frm As Object, ByRef intTool As Short, ByRef intData As Short) As Boolean

        Dim obj As Object
        Dim adoCM As New ADODB_Processing.Command
        Dim adoCN As ADODB.Connection = Nothing
        Dim adoRecordset As New ADODB_Processing.Recordset
        Dim adoRS(0) As ADODB.Recordset
        Dim company As New Common.Data
        Dim tvw As System.Windows.Forms.TreeView = CType(frm.TreeView(0), System.Windows.Forms.TreeView)
        Dim lst As System.Windows.Forms.ListView = CType(frm.ListView(0), System.Windows.Forms.ListView)
        Dim strSQL As String
        Dim strTable As String = ""
        Dim strProgName As String = ""

        Select Case intData
            Case 0
                strProgName = "E000F"
            Case 1
                strProgName = "O000F"
        End Select
        ' Scans open forms for the matching editor (E000F for intData 0, O000F for intData 1) that
        ' shows the same tool and row id. If one is found, it is brought to the front and the
        ' delete is refused.
        For Each obj In My.Application.OpenForms
            If obj.Name = strProgName Then
                If obj.intTool = intTool And obj.lngUID = frm.lngUID Then
                    obj.BringToFront()
                    Beep()
                    MessageBox.Show("既に開かれています。削除できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
            End If
        Next

        Select Case intData
            Case 0
                strTable = "t_0020"
            Case 1
                strTable = "t_1010"
        End Select

        Select Case frm.Name
            Case "T000F"
                adoCN = My.Settings.ADODB_ConnectionClass
            Case "T200F"
                adoCN = My.Settings.ADODB_ConnectionClass_Other
        End Select

        ' This lock includes the row id, so it is narrower than the table-and-tool lock the caller
        ' already holds.
        If company.Lock(adoCN, strTable, intTool, frm.lngUID) = True Then

            strSQL = "SELECT int000 FROM " & strTable & " WHERE tin000 = " & intTool & " AND int000 = " & frm.lngUID
            If adoRecordset.Open(adoCN, adoRS(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) = True Then
                Try
                    ' The row must exist; if the recordset is empty, this returns False without a
                    ' message.
                    If adoRS(0).BOF = False And adoRS(0).EOF = False Then

                        Select Case intData
                            Case 0

                                '関連データ
                                If E000B.E000DelSub(frm, 0) = False Then
                                    Return False
                                End If

                            Case 1
                                If O000B.O000Del(frm, 0) = False Then
                                    Return False
                                End If

                        End Select
                    Else
                        Return False
                    End If

                Catch ex As Exception
                    Log(1, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    adoRecordset.Close(adoRS(0))
                End Try
            Else
                Log(2, adoRecordset.Exception, EventLogEntryType.Warning)
                Beep()
                MessageBox.Show("他で開かれています。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            ' Runs only after the related data is removed and the recordset closed. The DELETE
            ' uses the same tool and row id as the SELECT above.
            adoCM.CommandType = ADODB.CommandTypeEnum.adCmdText

            adoCM.CommandText = "DELETE FROM " & strTable & " WHERE tin000 = " & intTool & " AND int000 = " & frm.lngUID

            If adoCM.Execute(adoCN) = True Then
            Else
                Log(3, adoCM.Exception, EventLogEntryType.Warning)
                Return False
            End If

        Else
            ' If the row lock cannot be taken, the user is told the row is open elsewhere.
            Log(4, company.Exception, EventLogEntryType.Warning)
            Beep()
            MessageBox.Show("他で開かれています。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True

    End Function

End Module
