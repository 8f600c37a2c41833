' Copies a folder from a tree view, with all the folders below it and the data rows in each, into
' a work area of the same table. The new rows get tin000 set to the form's tool number plus
' My.Settings.Work_ID. T000KaiCop validates and confirms the request, picks the table pair and
' connection, locks the table and tool, and calls T000Del before anything is written. It then
' calls T000KaiCopSub, which walks folder rows recursively through their int001 parent links,
' copies each folder's data rows through T000MeiCopSub and inserts the subfolder rows; last, the
' selected folder's own data rows and row are copied. Progress display and the lock are reset in a
' Finally block, so both are released on every exit once the lock is held.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.Office.Interop.Excel
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Partial Module T000B
    ''' <summary>
    ''' Returns True when the copy finishes or the user answers No, and False when the folder is the
    ''' top level, the lock is held elsewhere, or any query, insert or helper call fails. frm is
    ''' late-bound and must expose TreeView, ListView, intData, intTool, lngUID and Name.
    ''' </summary>
    Public Function T000KaiCop(ByRef frm As Object, Optional ByRef Node As TreeNode = Nothing) As Boolean

        Dim cn As ADODB.Connection = Nothing
        Dim MyTool As New Common.Tool
        Dim clsADO As New ADODB_Processing.Recordset
        Dim rsT0000(1) As ADODB.Recordset
        Dim sqlT0000 As String = ""
        Dim sql As String
        Dim Kai As String = ""
        Dim intTool As Short
        Dim intData As Short
        Dim C000_Form As Object = Nothing

        Dim tvw As TreeView = frm.TreeView(0)
        Dim lvw As ListView = frm.ListView(0)

        ' A Node argument overrides the tree selection and also suppresses the confirmation prompt
        ' below, so callers can drive the copy without user interaction.
        Dim selNode As TreeNode
        If Node IsNot Nothing Then
            selNode = Node
        Else
            selNode = tvw.SelectedNode
        End If

        ' The folder id is the node name from its third character on; for a name such as "K3015",
        ' Mid gives "015" and K01 becomes 15.
        Dim K01 As Integer = CInt(Mid(selNode.Name, 3))
        Dim lngK01 As Integer

        '最上階層は、データをコピーできない
        If K01 = 1 Then
            Beep()
            MessageBox.Show("この階層はコピーできません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Top-level folders are rejected before any lock or connection is touched.
            Return False
        End If


        ' The answer is kept in My.Settings.Q000F_Action; when a Node is passed it is forced to
        ' Yes, otherwise the prompt defaults to No so an accidental Enter does nothing.
        If Node IsNot Nothing Then
            My.Settings.Q000F_Action = DialogResult.Yes
        Else
            My.Settings.Q000F_Action =
                MessageBox.Show("フォルダ'" & tvw.SelectedNode.Text & "'以降のフォルダと、フォルダ内の全てのデータをコピーします。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        End If

        ' Only Yes does work; No, or any other result, falls through to Return True without
        ' writing anything.
        Select Case My.Settings.Q000F_Action
            Case DialogResult.Yes
                intData = frm.intData
                ' intData picks the table pair: 0 uses t_0000 with data rows in t_0020 and takes
                ' the tool from the form; 1 uses t_1000 with t_1010 and takes the tool from the
                ' node name.
                Select Case intData
                    Case 0
                        intTool = frm.intTool
                        sqlT0000 = "t_0000"
                    Case 1
                        ' The tool number is the single second character of the node name, so
                        ' "K3015" gives intTool 3.
                        intTool = CShort(Mid(selNode.Name, 2, 1))
                        sqlT0000 = "t_1000"
                End Select
                '余分なデータを持たせるのを回避する
                Select Case frm.Name
                    ' T000F is its own progress host and uses the main connection; T200F shows
                    ' progress on its parent form frm.frm and uses the other connection.
                    Case "T000F"
                        C000_Form = frm
                        cn = My.Settings.ADODB_ConnectionClass
                    Case "T200F"
                        C000_Form = frm.frm
                        cn = My.Settings.ADODB_ConnectionClass_Other
                End Select
                ' The lock is keyed on table name and tool number; when it cannot be taken, the
                ' user is told another machine is editing and nothing is copied.
                If MyTool.Lock(cn, sqlT0000, intTool) Then
                    Try
                        T000PBar(C000_Form, -1, 2, "コピー中")
                        T000PBar(C000_Form, 4, 0, "")

                        ' Same value as K01, parsed again from the same node name.
                        lngK01 = CInt(Mid(selNode.Name, 3))
                        '機械データコピー
                        If T000Del(frm, My.Settings.Work_ID) Then

                            ' Subfolders are copied first, then the selected folder's data rows,
                            ' then the selected folder row itself.
                            If T000KaiCopSub(frm, intTool, intData, lngK01) Then


                                'ADODB
                                sql = "SELECT int000 FROM " & sqlT0000 & " WHERE tin000 = " & intTool & " AND int000 = " & lngK01

                                ' Confirms the selected folder row exists; a missing row logs "BOF
                                ' or EOF" and aborts before any of its data rows are copied.
                                If clsADO.Open(cn, rsT0000(0), sql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                    Try
                                        If Not rsT0000(0).BOF And Not rsT0000(0).EOF Then
                                            Select Case intData
                                                Case 0
                                                    Kai = "t_0020"
                                                Case 1
                                                    Kai = "t_1010"
                                            End Select

                                            ' Data rows belong to a folder through int001; they
                                            ' are visited in int000 order.
                                            sql = "SELECT int000 FROM " & Kai & " WHERE tin000 = " & intTool & " AND int001 = " & lngK01 & " ORDER BY int000"

                                            If clsADO.Open(cn, rsT0000(1), sql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                Try
                                                    If clsADO.MoveFirst(rsT0000(1)) Then
                                                        Do Until rsT0000(1).EOF
                                                            ' Each data row's int000 is placed in frm.lngUID
                                                            ' before T000MeiCopSub is called with the same form,
                                                            ' so the id travels through the form rather than as
                                                            ' an argument.
                                                            frm.lngUID = rsT0000(1).Fields("int000").Value
                                                            If T000MeiCopSub(frm, intTool, intData) Then
                                                            Else
                                                                Return False
                                                            End If
                                                            ' A failed T000MeiCopSub returns False at once; the
                                                            ' Finally blocks still close both recordsets.
                                                            rsT0000(1).MoveNext()
                                                        Loop
                                                    End If
                                                Catch ex As Exception
                                                    Log(1, ex.Message, EventLogEntryType.Error)
                                                    Return False
                                                Finally
                                                    clsADO.Close(rsT0000(1))
                                                End Try
                                            Else
                                                Log(2, clsADO.Exception, EventLogEntryType.Warning)
                                                Return False
                                            End If
                                        Else
                                            Log(3, "BOF or EOF", EventLogEntryType.Warning)
                                            Return False
                                        End If
                                    Catch ex As Exception
                                        Log(4, ex.Message, EventLogEntryType.Error)
                                        Return False
                                    Finally
                                        clsADO.Close(rsT0000(0))
                                    End Try
                                Else
                                    Log(5, clsADO.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If

                                sql = SQL_SELECT_FROM(sqlT0000)

                                ' An updatable dynamic recordset on the whole table serves only as
                                ' the target for AddNew.
                                If clsADO.Open(cn, rsT0000(0), sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                                    Try
                                        sql = SQL_SELECT_FROM(sqlT0000) _
                                            & " WHERE tin000 = " & intTool _
                                            & " AND int000 = " & lngK01
                                        ' Reads the selected folder row again as the copy source.
                                        If clsADO.Open(cn, rsT0000(1), sql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                            Try
                                                If Not rsT0000(1).BOF And Not rsT0000(1).EOF Then
                                                    If clsADO.AddNew(rsT0000(0)) Then
                                                        ' Every column is copied by name, so source and
                                                        ' target must have the same column set.
                                                        For Each column In rsT0000(1).Fields
                                                            rsT0000(0).Fields(column.Name).Value = rsT0000(1).Fields(column.Name).Value
                                                        Next
                                                        ' Only the tool key is moved; for example, a tool of
                                                        ' 3 with a work id of 100 gives copied rows a tin000
                                                        ' of 103, while int000 keeps its original value.
                                                        rsT0000(0).Fields("tin000").Value = frm.intTool + My.Settings.Work_ID
                                                        ' Setting int001 to 0 detaches the copied folder
                                                        ' from its old parent, making it a root in the work
                                                        ' area.
                                                        rsT0000(0).Fields("int001").Value = 0
                                                        ' Each row is committed by its own Update, so rows
                                                        ' written before a later failure stay in place; on a
                                                        ' failed Update the pending AddNew row is cancelled.
                                                        If clsADO.Update(rsT0000(0)) Then
                                                        Else
                                                            Log(6, clsADO.Exception, EventLogEntryType.Warning)
                                                            clsADO.CancelUpdate(rsT0000(0))
                                                            Return False
                                                        End If
                                                    Else
                                                        Log(7, clsADO.Exception, EventLogEntryType.Warning)
                                                        Return False
                                                    End If
                                                End If
                                            Catch ex As Exception
                                                Log(8, ex.Message, EventLogEntryType.Error)
                                                Return False
                                            Finally
                                                clsADO.Close(rsT0000(1))
                                            End Try
                                        Else
                                            Log(9, clsADO.Exception, EventLogEntryType.Warning)
                                            Return False
                                        End If
                                    Catch ex As Exception
                                        Log(10, ex.Message, EventLogEntryType.Error)
                                        Return False
                                    Finally
                                        clsADO.Close(rsT0000(0))
                                    End Try
                                Else
                                    Log(11, clsADO.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                            Else
                                Return False
                            End If


                        Else
                            Return False
                        End If

                    Catch ex As Exception
                        Log(12, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        ' Runs on every Return inside the Try, so the progress display is always
                        ' cleared and the lock released even after a failure.
                        T000PBar(C000_Form, 4, 0, "")
                        T000PBar(C000_Form, 1, 0, "")

                        If MyTool.UnLock(cn, sqlT0000, intTool) Then
                        Else
                            ' An unlock failure is only logged; it does not change the return
                            ' value.
                            Log(13, MyTool.Exception, EventLogEntryType.Warning)
                        End If
                    End Try
                Else
                    Log(14, MyTool.Exception, EventLogEntryType.Warning)
                    Beep()
                    MessageBox.Show("他の機械で編集中です。実行できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            Case DialogResult.No
        End Select

        ' Reached after a successful copy and also when the user declined.
        Return True

    End Function
    ''' <remarks>Adodb.recordset使用</remarks>
    Public Function T000KaiCopSub(ByRef frm As Object, ByRef intTool As Short, ByRef intData As Short, ByRef lngK01 As Integer) As Boolean

        Dim cn As ADODB.Connection = Nothing
        Dim clsADO As New ADODB_Processing.Recordset
        Dim rsT0000(1) As ADODB.Recordset
        Dim lngK02 As Integer

        Dim sqlT0000 As String = ""
        Dim sql As String
        Dim Kai As String = ""

        ' Uses the same form-name rule as T000KaiCop to pick the connection; no progress form is
        ' needed here.
        Select Case frm.Name
            Case "T000F"
                cn = My.Settings.ADODB_ConnectionClass
            Case "T200F"
                cn = My.Settings.ADODB_ConnectionClass_Other
        End Select

        ' intData must be 0 or 1 to name a folder table; T000KaiCop picks the data table the same
        ' way.
        Select Case intData
            Case 0
                sqlT0000 = "t_0000"
            Case 1
                sqlT0000 = "t_1000"
        End Select

        '階層
        sql = "SELECT int000 FROM " & sqlT0000 & " WHERE tin000 = " & intTool & " AND int001 = " & lngK01 & " ORDER BY int002"

        ' Children are the rows whose int001 equals lngK01; they are visited in int002 order.
        If clsADO.Open(cn, rsT0000(0), sql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
            Try
                If clsADO.MoveFirst(rsT0000(0)) Then
                    Do Until rsT0000(0).EOF
                        lngK02 = CInt(rsT0000(0).Fields("int000").Value)
                        ' Recursion goes depth-first: a child's whole subtree is inserted before
                        ' the child's own data rows are copied, and recursion stops at folders
                        ' with no children.
                        If T000KaiCopSub(frm, intTool, intData, lngK02) Then
                            Select Case intData
                                Case 0
                                    Kai = "t_0020"
                                Case 1
                                    Kai = "t_1010"
                            End Select

                            ' Data rows of the child folder just processed, keyed by lngK02.
                            sql = "SELECT int000 FROM " & Kai & " WHERE tin000 = " & intTool & " AND int001 = " & lngK02 & " ORDER BY int000"

                            If clsADO.Open(cn, rsT0000(1), sql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                Try
                                    If clsADO.MoveFirst(rsT0000(1)) Then
                                        Do Until rsT0000(1).EOF
                                            ' As in T000KaiCop, each data row's id is handed over
                                            ' through frm.lngUID before T000MeiCopSub is called.
                                            frm.lngUID = rsT0000(1).Fields("int000").Value
                                            If T000MeiCopSub(frm, intTool, intData) Then
                                            Else
                                                Return False
                                            End If
                                            rsT0000(1).MoveNext()
                                        Loop
                                    End If
                                Catch ex As Exception
                                    Log(1, ex.Message, EventLogEntryType.Error)
                                    Return False
                                Finally
                                    clsADO.Close(rsT0000(1))
                                End Try
                            Else
                                Log(2, clsADO.Exception, EventLogEntryType.Warning)
                                Return False
                            End If
                        Else
                            Return False
                        End If
                        ' Advances only after the child's subtree and data rows have been copied.
                        rsT0000(0).MoveNext()
                    Loop
                End If
            Catch ex As Exception
                Log(3, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                clsADO.Close(rsT0000(0))
            End Try
        Else
            Log(4, clsADO.Exception, EventLogEntryType.Warning)
            Return False
        End If

        sql = SQL_SELECT_FROM(sqlT0000)

        ' Opened as the insert target only after the child loop has closed its recordsets, so the
        ' two rsT0000 slots can be reused.
        If clsADO.Open(cn, rsT0000(0), sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then

            Try
                ' Selects all direct children of lngK01; the selected folder row itself is
                ' inserted by T000KaiCop.
                sql = SQL_SELECT_FROM(sqlT0000) _
                    & " WHERE tin000 = " & intTool _
                    & " AND int001 = " & lngK01
                If clsADO.Open(cn, rsT0000(1), sql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                    Try
                        If clsADO.MoveFirst(rsT0000(1)) Then
                            Do Until rsT0000(1).EOF
                                If clsADO.AddNew(rsT0000(0)) Then
                                    For Each column In rsT0000(1).Fields
                                        rsT0000(0).Fields(column.Name).Value = rsT0000(1).Fields(column.Name).Value
                                    Next
                                    ' Only tin000 changes; int000 and int001 are kept, so copied
                                    ' folders still point at their copied parents under the new
                                    ' tool key.
                                    rsT0000(0).Fields("tin000").Value = frm.intTool + My.Settings.Work_ID
                                    If clsADO.Update(rsT0000(0)) Then
                                    Else
                                        ' A failed Update is logged and its AddNew cancelled, but
                                        ' rows already inserted in this loop remain.
                                        Log(5, clsADO.Exception, EventLogEntryType.Warning)
                                        clsADO.CancelUpdate(rsT0000(0))
                                        Return False
                                    End If
                                Else
                                    Log(6, clsADO.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                                rsT0000(1).MoveNext()
                            Loop
                        End If
                    Catch ex As Exception
                        Log(7, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        clsADO.Close(rsT0000(1))
                    End Try
                Else
                    Log(8, clsADO.Exception, EventLogEntryType.Warning)
                    Return False
                End If
            Catch ex As Exception
                Log(9, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                clsADO.Close(rsT0000(0))
            End Try
        Else
            Log(10, clsADO.Exception, EventLogEntryType.Warning)
            Return False
        End If

        ' True also when lngK01 has no children, in which case nothing is inserted.
        Return True

    End Function
End Module
