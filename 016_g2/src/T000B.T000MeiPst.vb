' Pastes and deletes rows in a tree-and-list editor backed by ADODB tables, with both functions
' following the same pattern. Each reads the selected tree node's name for a tool digit and a
' level number, then picks a lock table from frm.intData and a connection from the form's name. It
' takes a lock through Common.Tool, does its database work and refreshes the ListView. Once the
' lock is taken, a Finally block turns the progress bar off and releases the lock. T000MeiPst
' renumbers work-area rows onto the end of the tool's rows and files them under the selected
' level. T000KaiDel removes a level together with its subordinate levels and the rows filed under
' it.
Option Strict Off
Option Explicit On

Imports ADODB

Partial Module T000B
    ''' <summary>
    ''' Returns True when the paste completes and False on any refusal or database failure. Failures
    ''' are logged with a distinct code for each step.
    ''' </summary>
    Public Function T000MeiPst(ByRef frm As Object) As Boolean

        Dim oTool As New Common.Tool
        Dim cnn As ADODB.Connection = Nothing
        Dim rst As New ADODB_Processing.Recordset
        Dim std As Byte

        Dim objFrm As Object
        Dim intTool, intData As Short

        Dim lngKai, lngMei, intSrc As Integer
        Dim lstMei As System.Windows.Forms.ListView
        ' Rec(0) walks the work-area rows in the outer loop while Rec(1) is used for the
        ' single-row lookups. Both share the one rst wrapper.
        Dim Rec(1) As ADODB.Recordset
        Dim strSQL_SELECT As String
        Dim strTable As String = ""
        Dim strTable_Src As String = ""
        Dim objTree As System.Windows.Forms.TreeView

        objFrm = Nothing

        objTree = frm.TreeView(0)
        lstMei = frm.ListView(0)

        intTool = frm.intTool
        intData = frm.intData

        ' Decides which tool and table are locked. For intData 0 the tool comes from the form; for
        ' 1 it is the second character of the node name.
        Select Case intData
            Case 0
                intTool = frm.intTool
                strTable = "t_0000"
            Case 1
                intTool = CShort(Mid(objTree.SelectedNode.Name, 2, 1))
                strTable = "t_1000"

                ' These early refusals come before the lock and the Try, so nothing needs
                ' releasing yet.
                If N100F.intMode = 2 And intTool = 0 Then
                    Call Beep()

                    Call MessageBox.Show("標準へデータは貼り付けできません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
        End Select

        ' Only T000F and T200F are handled. Any other form name leaves cnn Nothing and objFrm
        ' Nothing.
        Select Case frm.Name
            Case "T000F"
                objFrm = frm
                cnn = My.Settings.ADODB_ConnectionClass
            Case "T200F"
                objFrm = frm.frm
                cnn = My.Settings.ADODB_ConnectionClass_Other
        End Select

        ' Every Return after this point sits inside the outer Try, so its Finally still releases
        ' this lock.
        If oTool.Lock(cnn, strTable, intTool) = False Then
            Call Log(10, oTool.Exception, EventLogEntryType.Warning)
            Call Beep()
            Call MessageBox.Show("他の機械で編集中です。実行できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        ' The node name carries the tool digit at position 2 and the level number from position 3
        ' on. For example, a name like "x112" gives 1 and 112.
        std = CShort(Mid(objTree.SelectedNode.Name, 2, 1))
        lngKai = CInt(Mid(objTree.SelectedNode.Name, 3))

        Select Case intData
            Case 0
                strTable_Src = "t_0020"
            Case 1
                strTable_Src = "t_1010"
        End Select

        ' The first call switches the bar to its running state with the caption; the 4, 0 call
        ' matches the pair used again in Finally.
        Call T000PBar(objFrm, -1, 2, "貼り付け中")
        Call T000PBar(objFrm, 4, 0, "")

        Try
            'レコード接続開始
            strSQL_SELECT = SQL_SELECT_FROM(strTable_Src) & " WHERE tin000 = " & CStr(frm.intTool) & " ORDER BY int000"
            ' Opens the tool's rows in int000 order and jumps to the last one, so lngMei starts at
            ' the tool's highest number.
            If rst.Open(cnn, Rec(1), strSQL_SELECT, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockReadOnly, -1) = True Then
                Try
                    ' If the tool has no rows yet, lngMei stays 0 and the pasted rows are numbered
                    ' from 1.
                    If rst.MoveLast(Rec(1)) = True Then
                        ' UPGRADE_WARNING: Fields メソッドにはデフォルトのメンバーが必要です。リファレンスのタイプを System.Object に更新することができます。 詳細: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                        lngMei = CInt(Rec(1).Fields("int000").Value)
                    End If
                Catch ex As Exception
                    Call Log(1, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    Call rst.Close(Rec(1))
                End Try
            Else
                Call Log(2, rst.Exception, EventLogEntryType.Warning)
                Return False
            End If

            'レコード接続開始
            strSQL_SELECT = SQL_SELECT_FROM(strTable_Src) & " WHERE tin000 = " & CStr(frm.intTool + My.Settings.Work_ID) & " ORDER BY int000"
            ' The work area holds rows stored under tool number frm.intTool + Work_ID, read in
            ' int000 order so pasted rows keep their relative order.
            If rst.Open(cnn, Rec(0), strSQL_SELECT, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) = True Then
                Try
                    If rst.MoveFirst(Rec(0)) = True Then
                        Do Until Rec(0).EOF
                            'レコード値　Read
                            ' UPGRADE_WARNING: Fields メソッドにはデフォルトのメンバーが必要です。リファレンスのタイプを System.Object に更新することができます。 詳細: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                            ' UPGRADE_WARNING: オブジェクト Rec(0).Fields().Value の既定のプロパティが解決されました。 詳細については、ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                            intSrc = CInt(Rec(0).Fields("int000").Value)

                            ' Each pasted row takes the next free number. For example, with
                            ' existing rows up to 5 and two work-area rows, they become 6 and 7.
                            lngMei = lngMei + 1

                            ' T000Upd receives the work-area row number and the new number. It
                            ' must create the row numbered lngMei under frm.intTool before the
                            ' lookup below can find it.
                            If T000Upd(frm, My.Settings.Work_ID, 0, intSrc, lngMei) = True Then
                            Else
                                Return False
                            End If

                            ' Looks up the row just numbered lngMei so its int001 can be pointed
                            ' at the selected level.
                            strSQL_SELECT = SQL_SELECT_FROM(strTable_Src) & " WHERE tin000 = " & CStr(frm.intTool) & " AND int000 = " & lngMei.ToString

                            If rst.Open(cnn, Rec(1), strSQL_SELECT, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) = True Then
                                Try
                                    ' If the lookup finds no row, the level is left unset and the
                                    ' loop simply moves on.
                                    If Rec(1).BOF = False And Rec(1).EOF = False Then
                                        ' UPGRADE_WARNING: Fields メソッドにはデフォルトのメンバーが必要です。リファレンスのタイプを System.Object に更新することができます。 詳細: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                                        ' UPGRADE_WARNING: オブジェクト Rec().Fields() の既定のプロパティは解決されました。 詳細については、ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                                        Rec(1).Fields("int001").Value = lngKai

                                        If rst.Update(Rec(1)) = True Then
                                        Else
                                            Call Log(3, rst.Exception, EventLogEntryType.Warning)
                                            ' CancelUpdate discards the pending field change so
                                            ' the Finally Close does not run into an unsaved edit.
                                            Call rst.CancelUpdate(Rec(1))
                                            Return False
                                        End If
                                    End If
                                Catch ex As Exception
                                    Call Log(4, ex.Message, EventLogEntryType.Error)
                                    Return False
                                Finally
                                    Call rst.Close(Rec(1))
                                End Try
                            Else
                                Call Log(5, rst.Exception, EventLogEntryType.Warning)
                                Return False
                            End If

                            ' Returns inside this loop still close Rec(0) through the enclosing
                            ' Finally.
                            Rec(0).MoveNext()
                        Loop
                    End If
                Catch ex As Exception
                    Call Log(6, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    Call rst.Close(Rec(0))
                End Try
            Else
                Call Log(7, rst.Exception, EventLogEntryType.Warning)
                Return False
            End If

        Catch ex As Exception
            Call Log(8, ex.Message, EventLogEntryType.Error)
            Return False
        Finally
            'ListViewのクリア
            lstMei.Items.Clear()
            'ListView表示
            Call T000Lst(frm, 0, objTree.SelectedNode.Name)
            ' The list is rebuilt and the form marked changed on every path through the Try,
            ' including failures partway through the loop. A partial paste is therefore shown as
            ' it stands.
            frm.intChange = True
            Call T000PBar(objFrm, 4, 0, "") '実行中オフ
            Call T000PBar(objFrm, 1, 0, "") '実行中オフ

            ' An unlock failure is only logged; the function still returns True if the paste
            ' itself succeeded.
            If oTool.UnLock(cnn, strTable, intTool) = False Then
                Call Log(9, oTool.Exception, EventLogEntryType.Warning)
            End If
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Returns True on success or when the user declines the confirmation. It returns False when
    ''' the level is refused or any step fails.
    ''' </summary>
    Public Function T000KaiDel(ByRef frm As Object) As Boolean

        Dim oTool As New Common.Tool
        Dim cnn As ADODB.Connection = Nothing
        Dim cmm As New ADODB_Processing.Command
        Dim rst As New ADODB_Processing.Recordset

        Dim objFrm As Object
        Dim intTool, intData As Short

        Dim lngKai As Integer
        Dim lstMei As System.Windows.Forms.ListView
        Dim Rec(1) As ADODB.Recordset
        Dim strSQL_SELECT As String
        Dim strTable As String = ""
        Dim strTable_Src As String = ""
        Dim objTree As System.Windows.Forms.TreeView

        objFrm = Nothing

        objTree = frm.TreeView(0)
        lstMei = frm.ListView(0)

        ' Level 1 is refused outright, before any confirmation or lock.
        If CInt(Mid(objTree.SelectedNode.Name, 3)) = 1 Then
            Call Beep()
            Call MessageBox.Show("この階層は削除できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        Else
            ' The answer is stored in My.Settings.Q000F_Action. The second button is the default,
            ' so pressing Enter declines.
            My.Settings.Q000F_Action = CShort(MessageBox.Show("フォルダ'" & objTree.SelectedNode.Text & "'以降のフォルダと、フォルダ内の全てのデータを削除します。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2))

            ' Choosing No ends with True, so the caller cannot tell a cancelled delete from a
            ' completed one.
            Select Case My.Settings.Q000F_Action
                Case DialogResult.Yes
                Case DialogResult.No
                    Return True
            End Select
        End If

        ' Unlike T000MeiPst, intTool here is used both for the lock and for every query and delete
        ' below.
        intData = frm.intData

        Select Case intData
            Case 0
                intTool = frm.intTool
                strTable = "t_0000"
            Case 1
                intTool = CShort(Mid(objTree.SelectedNode.Name, 2, 1))
                strTable = "t_1000"

                If N100F.intMode = 2 And intTool = 0 Then
                    Call Beep()

                    Call MessageBox.Show("標準の階層は削除できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If
        End Select

        Select Case frm.Name
            Case "T000F"
                objFrm = frm
                cnn = My.Settings.ADODB_ConnectionClass
            Case "T200F"
                objFrm = frm.frm
                cnn = My.Settings.ADODB_ConnectionClass_Other
        End Select

        ' If the lock is refused, the user is warned and nothing is changed.
        If oTool.Lock(cnn, strTable, intTool) = True Then

            Call T000PBar(objFrm, -1, 2, "削除中") '実行中
            Call T000PBar(objFrm, 4, 0, "") '実行中オフ

            Try
                ' T000KaiDelSub handles the levels below this one first. Only then is this level's
                ' own row checked, its rows deleted and the level row removed.
                lngKai = CInt(Mid(objTree.SelectedNode.Name, 3))

                'サブ削除
                If T000KaiDelSub(frm, intTool, intData, lngKai) = True Then

                    ' Confirms the level row still exists; a missing row is logged as "BOF or EOF"
                    ' and the delete stops with False.
                    strSQL_SELECT = "SELECT int000 FROM " & strTable & " WHERE tin000 = " & CStr(intTool) & " AND int000 = " & CStr(lngKai)
                    If rst.Open(cnn, Rec(0), strSQL_SELECT, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) = True Then
                        Try
                            If Rec(0).BOF = False And Rec(0).EOF = False Then
                                Select Case intData
                                    Case 0
                                        strTable_Src = "t_0020"
                                    Case 1
                                        strTable_Src = "t_1010"
                                End Select

                                ' Collects every row filed under this level through int001, in
                                ' int000 order.
                                strSQL_SELECT = "SELECT int000 FROM " & strTable_Src & " WHERE tin000 = " & intTool & " AND int001 = " & CStr(lngKai) & " ORDER BY int000"

                                If rst.Open(cnn, Rec(1), strSQL_SELECT, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) = True Then
                                    Try
                                        If rst.MoveFirst(Rec(1)) = True Then
                                            Do Until Rec(1).EOF
                                                ' T000MeiDelSub takes no row number, so each row's
                                                ' int000 is passed to it through frm.lngUID.
                                                frm.lngUID = Rec(1).Fields("int000").Value

                                                'サブ削除
                                                If T000MeiDelSub(frm, intTool, intData) = True Then
                                                Else
                                                    ' Stopping here leaves earlier rows deleted and the
                                                    ' level row still present.
                                                    Return False
                                                End If

                                                Rec(1).MoveNext()
                                            Loop
                                        End If
                                    Catch ex As Exception
                                        Call Log(1, ex.Message, EventLogEntryType.Error)
                                        Return False
                                    Finally
                                        Call rst.Close(Rec(1))
                                    End Try
                                Else
                                    Call Log(2, rst.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                            Else
                                Call Log(3, "BOF or EOF", EventLogEntryType.Warning)
                                Return False
                            End If
                        Catch ex As Exception
                            Call Log(4, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            Call rst.Close(Rec(0))
                        End Try
                    Else
                        Call Log(5, rst.Exception, EventLogEntryType.Warning)
                        Return False
                    End If

                    cmm.CommandType = CommandTypeEnum.adCmdText
                    ' Deletes the level row last, after its subordinate levels and rows are gone.
                    cmm.CommandText = "DELETE FROM " & strTable & " WHERE tin000 = " & CStr(intTool) & " AND int000 = " & CStr(lngKai)

                    If cmm.Execute(cnn, Nothing, 0, Nothing, -1) = True Then
                    Else
                        Call Log(6, cmm.Exception, EventLogEntryType.Warning)
                        Return False
                    End If

                    '技列の削除
                    objTree.Nodes.Remove(objTree.SelectedNode)

                    '工程ノードチェック
                    Call T000TreGak(frm, objTree.SelectedNode.Name, 2)

                    'ツリー表示
                    Call T000Tre(frm, 0, objTree.SelectedNode.Name)

                    'ListViewのクリア
                    'ListView表示
                    lstMei.Items.Clear()
                    ' After the node is removed, the gak check, the tree refresh and the list
                    ' refresh all use whichever node the TreeView selects next.
                    Call T000Lst(frm, 0, objTree.SelectedNode.Name)

                    frm.intChange = True
                Else
                    Return False
                End If
            Catch ex As Exception
                Call Log(7, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                ' Runs on every return once the lock is held, so the progress bar always resets.
                Call T000PBar(objFrm, 4, 0, "") '実行中オフ
                Call T000PBar(objFrm, 1, 0, "") '実行中オフ

                ' Release failures are only logged, matching T000MeiPst.
                If oTool.UnLock(cnn, strTable, intTool) = False Then
                    Call Log(8, oTool.Exception, EventLogEntryType.Warning)
                End If
            End Try
        Else
            ' Logs the reason kept by oTool before telling the user the data is being edited
            ' elsewhere.
            Call Log(9, oTool.Exception, EventLogEntryType.Warning)
            Call Beep()
            Call MessageBox.Show("他の機械で編集中です。実行できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        Return True
    End Function
End Module
