' Cuts a tree-view folder and every item filed under it by copying its rows under another tool id
' and deleting the originals, then rebuilds the tree and list views. After confirmation and a lock
' on the folder table for the tool, it calls T000Del with Work_ID and hands tool, layer and folder
' number to T000KaiCutSub. It then copies and deletes each item through T000MeiCopSub and
' T000MeiDelSub, and finally copies the folder row itself. frm.intData picks the table pair
' (t_0000/t_0020 or t_1000/t_1010) and the form name picks the connection. Failures log a numbered
' message and return False.
Imports ADODB

Partial Module T000B
    ''' <summary>
    ''' Returns True on success and also when the user declines the confirmation. It returns False
    ''' for refusals, lock failure or any database error. Passing Node skips the confirmation
    ''' dialog.
    ''' </summary>
    Public Function T000KaiCut(ByRef frm As Object, Optional ByRef Node As TreeNode = Nothing) As Boolean
        Dim adoTool As New Common.Tool
        Dim cnADO As Connection = Nothing
        Dim adCmd As New ADODB_Processing.Command
        Dim adRs As New ADODB_Processing.Recordset
        ' Both slots are reused. First ds(0) checks the folder row and ds(1) lists its items.
        ' Later ds(0) is the writable full table and ds(1) the source row.
        Dim ds(1) As Recordset '切り取り元と先 0:更新先 1:リード元
        Dim Tool As Short
        Dim Layer As Short
        Dim Num As Integer
        Dim tv As TreeView
        Dim lv As ListView
        Dim nodX As TreeNode
        Dim Tbl As String = ""
        Dim Tbl_Z As String = ""
        Dim strSQL As String
        Dim prgX As Object = Nothing

        '選択されたノード
        tv = frm.TreeView(0)
        '選択されたノードのリストビュー
        lv = frm.ListView(0)

        If Not Node Is Nothing Then
            nodX = Node
        Else
            nodX = tv.SelectedNode
        End If

        ' Node names hold the tool in character 2 and the folder number from character 3, e.g. a
        ' name "X205" gives tool 2 and number 5. Number 1 is refused here.
        If CInt(Mid(nodX.Name, 3)) = 1 Then
            Beep()
            MessageBox.Show("この階層は切り取りできません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        ' Only the interactive call asks. Q000F_Action carries the choice to the next Select: 6
        ' proceeds and 7 does nothing.
        Select Case True
            Case Node Is Nothing
                If MessageBox.Show(
                    "フォルダ'" + tv.SelectedNode.Text + "'以降のフォルダと、フォルダ内の全てのデータを切り取りします。",
                    "確認",
                    MessageBoxButtons.YesNo,
                    MessageBoxIcon.Question,
                    MessageBoxDefaultButton.Button2) =
                DialogResult.Yes Then
                    My.Settings.Q000F_Action = 6
                Else
                    My.Settings.Q000F_Action = 7
                End If
            Case Else
                My.Settings.Q000F_Action = 6
        End Select

        Select Case My.Settings.Q000F_Action
            Case 6
                ' Layer 0 takes the tool from the form. Layer 1 parses it from the node name, so
                ' Mid's one-character string is implicitly converted to Short.
                Layer = frm.intData
                Select Case Layer
                    Case 0
                        Tool = frm.intTool
                        Tbl_Z = "t_0000"
                    Case 1
                        Tool = Mid(nodX.Name, 2, 1)
                        Tbl_Z = "t_1000"
                        ' In N100F mode 2, tool 0 of layer 1 is refused.
                        If N100F.intMode = 2 And Tool = 0 Then
                            Beep()
                            MessageBox.Show("標準の階層は切り取りできません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return False
                        End If
                End Select

                Dim strName As String = frm.Name
                ' Any other form name leaves cnADO and prgX as Nothing.
                Select Case True
                    Case strName = "T000F"
                        prgX = frm
                        cnADO = My.Settings.ADODB_ConnectionClass
                    Case strName = "T200F"
                        prgX = frm.frm
                        cnADO = My.Settings.ADODB_ConnectionClass_Other
                End Select

                ' The lock covers Tbl_Z for this tool. Once it succeeds, every exit below passes
                ' through the Finally that unlocks it, including each early Return False.
                If adoTool.Lock(cnADO, Tbl_Z, Tool) Then
                Else
                    Log(15, adoTool.Exception, EventLogEntryType.Warning)
                    Beep()
                    MessageBox.Show("他の機械で編集中です。実行できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

10:             Try
                    T000PBar(prgX, -1, 2, "切り取り中")
                    T000PBar(prgX, 4, 0, "")

20:                 Num = CInt(Mid(nodX.Name, 3))
                    ' T000Del runs before this method touches any row, so its failure aborts with
                    ' nothing changed here.
                    If Not T000Del(frm, My.Settings.Work_ID) Then
                        Return False
                    End If

                    If Not T000KaiCutSub(frm, Tool, Layer, Num) Then
                        Return False
                    End If

30:                 strSQL = "SELECT int000 FROM " +
                    Tbl_Z +
                    " WHERE tin000 = " + CStr(Tool) +
                    " AND int000 = " + CStr(Num)

40:                 If adRs.Open(cnADO, ds(0), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
                    Else
                        Log(5, adRs.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
41:                 Try
42:                     If Not ds(0).BOF And Not ds(0).EOF Then
                            ' The item table follows the layer. An item belongs to the folder when
                            ' its int001 equals Num.
                            Select Case Layer
                                Case 0
                                    Tbl = "t_0020"
                                Case 1
                                    Tbl = "t_1010"
                            End Select

50:                         strSQL = "SELECT int000 FROM " +
                            Tbl +
                            " WHERE tin000 = " + CStr(Tool) +
                            " AND int001 = " + CStr(Num) +
                            " ORDER BY int000"

60:                         If adRs.Open(cnADO, ds(1), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
                            Else
                                Log(2, adRs.Exception, EventLogEntryType.Warning)
                                Return False
                            End If
61:                         Try
62:                             If adRs.MoveFirst(ds(1)) Then
                                    ' frm.lngUID is the value T000MeiCopSub and T000MeiDelSub work
                                    ' on, so it is set before each pair of calls. The copy runs
                                    ' before the delete, so a failed copy returns before that item
                                    ' is deleted.
                                    Do Until ds(1).EOF
                                        frm.lngUID = ds(1).Fields("int000").Value
                                        If Not T000MeiCopSub(frm, Tool, Layer) Then
                                            Return False
                                        End If
                                        If Not T000MeiDelSub(frm, Tool, Layer) Then
                                            Return False
                                        End If
                                        ds(1).MoveNext()
                                    Loop
                                End If
                            Catch ex As Exception
                                Log(1, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                adRs.Close(ds(1))
                            End Try
                        Else
                            ' A missing folder row is a failure even though T000Del and
                            ' T000KaiCutSub have already run.
                            Log(3, "BOF or EOF", EventLogEntryType.Warning)
                            Return False
                        End If
                    Catch ex As Exception
                        Log(4, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        adRs.Close(ds(0))
                    End Try

                    ' The unfiltered table is opened dynamic and optimistic to give AddNew a
                    ' writable recordset. The source row is read separately into ds(1).
                    strSQL = SQL_SELECT_FROM(Tbl_Z)
70:                 If adRs.Open(cnADO, ds(0), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) Then
                    Else
                        Log(11, adRs.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
71:                 Try
80:                     strSQL = SQL_SELECT_FROM(Tbl_Z) +
                        " WHERE tin000 = " + CStr(Tool) +
                        " AND int000 = " + CStr(Num)

81:                     If adRs.Open(cnADO, ds(1), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
                        Else
                            Log(9, adRs.Exception, EventLogEntryType.Warning)
                            Return False
                        End If
82:                     Try
90:                         If Not ds(1).BOF And Not ds(1).EOF Then
91:                             If adRs.AddNew(ds(0)) Then
                                    Dim Field As Object
                                    ' Every column is copied by name, then tin000 and int001 are
                                    ' overwritten. For example, intTool 3 and Work_ID 100 put the
                                    ' copy under tool 103 with int001 0. This uses frm.intTool
                                    ' even on layer 1. An empty source set inserts nothing, is not
                                    ' an error, and the delete below still runs.
                                    For Each Field In ds(1).Fields
                                        ds(0).Fields(Field.Name).Value =
                                        ds(1).Fields(Field.Name).Value
                                    Next
                                    ds(0).Fields("tin000").Value = frm.intTool + My.Settings.Work_ID
                                    ds(0).Fields("int001").Value = 0
100:                                If adRs.Update(ds(0)) Then
                                    Else
                                        Log(6, adRs.Exception, EventLogEntryType.Warning)
                                        ' Discards the pending new row before returning.
                                        adRs.CancelUpdate(ds(0))
                                        Return False
                                    End If
                                Else
                                    Log(7, adRs.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                            End If
                        Catch ex As Exception
                            Log(8, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            adRs.Close(ds(1))
                        End Try
                    Catch ex As Exception
                        Log(10, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        adRs.Close(ds(0))
                    End Try

110:                adCmd.CommandType = CommandTypeEnum.adCmdText
                    ' The original folder row is deleted only after its copy has been saved.
                    adCmd.CommandText = "DELETE FROM " +
                    Tbl_Z +
                    " WHERE tin000 = " + CStr(Tool) +
                    " AND int000 = " + CStr(Num)

                    If adCmd.Execute(cnADO, Nothing, 0, Nothing, -1) Then
                    Else
                        Log(12, adCmd.Exception, EventLogEntryType.Warning)
                        Return False
                    End If

130:                tv.Nodes.Remove(nodX)

131:                T000TreGak(frm, nodX.Name, 2)
132:                T000Tre(frm, 0, nodX.Name)
133:                lv.Items.Clear()
140:                T000Lst(frm, 0, nodX.Name)
1401:               frm.intChange = True
                Catch ex As Exception
                    ' An exception during the tree or list refresh also returns False, even though
                    ' the database changes are already done.
                    Log(13, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    ' The progress reset and unlock run on every exit from the Try. An unlock
                    ' failure is only logged and does not change the result.
                    T000PBar(prgX, 4, 0, "")
                    T000PBar(prgX, 1, 0, "")
                    If adoTool.UnLock(cnADO, Tbl_Z, Tool) Then
                    Else
                        Log(14, adoTool.Exception, EventLogEntryType.Warning)
                    End If
                End Try

            ' A declined confirmation reaches the final Return True with nothing changed.
            Case 7

        End Select

        Return True
    End Function
End Module
