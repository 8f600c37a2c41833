' Implements cutting of detail rows. T000MeiCut confirms the selection, locks the source table for
' the tool and empties the work area with T000Del. For each chosen row it calls T000MeiCopSub to
' copy the row into the work area, then T000MeiDelSub to remove the original. T000MeiCopSub
' refuses when an editing window for the same record is open, takes a per-record lock, checks that
' the record exists and copies it with T000Get. Both routines pick the connection from the calling
' form's name, T000F or T200F. The current row is passed through frm.lngUID, which T000MeiCut
' overwrites before every call.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VBA = Microsoft.VisualBasic.Compatibility
Partial Module T000B

    ''' <summary>
    ''' 見積明細データコピー処理（サブ）
    ''' </summary>
    Public Function T000MeiCopSub(ByRef frm As Object, ByRef intTool As Short, ByRef intData As Short) As Boolean
        Dim objForm As Object
        Dim cData As New Common.Data
        Dim cnADODB As ADODB.Connection = Nothing
        Dim rs As New ADODB_Processing.Recordset
        Dim lst As ListView
        Dim cnRS(0) As ADODB.Recordset
        Dim strSQL As String
        Dim strTableName As String = ""
        Dim strTable As String = ""
        Dim blnRet As Boolean = True

        Dim treeview1 As TreeView = frm.TreeView(0)
        lst = frm.ListView(0)

        ' Only these two form names are mapped; any other name leaves cnADODB as Nothing.
        Select Case frm.Name
            Case "T000F"
                cnADODB = My.Settings.ADODB_ConnectionClass
            Case "T200F"
                cnADODB = My.Settings.ADODB_ConnectionClass_Other
        End Select

        ' The intData values 0 and 1 choose the Name of the editing window to look for among the
        ' open forms below.
        Select Case intData
            Case 0
                strTable = "E000F"
            Case 1
                strTable = "O000F"
        End Select

        '//////////////////////////テーブルロック処理
        '編集中の入力ウィンドウがあるかどうかを判断
        For Each objForm In My.Application.OpenForms
            ' A copy is refused only when such a window edits both the same tool and the same
            ' record; a window of that type showing another record does not block it.
            If objForm.Name = strTable Then
                If (objForm.intTool = intTool And objForm.lngUID = frm.lngUID) Then
                    objForm.BringToFront()
                    Beep()
                    MessageBox.Show("既に開かれています。コピーできません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
            End If
        Next

        ' The same table name is used for the lock, the existence query and both unlocks.
        Select Case intData
            Case 0
                strTableName = "t_0020"
            Case 1
                strTableName = "t_1010"
        End Select

        ' The lock is keyed by table, tool and record id; if it cannot be taken, nothing is read
        ' and False is returned at once.
        If cData.Lock(cnADODB, strTableName, intTool, frm.lngUID) Then
            '//////////////////////////テーブルロック処理　ここまで

            '//////////////////////////作業・情報タグテーブルコピー
            strSQL = "SELECT int000 " & _
                     "FROM " & strTableName & " " & _
                     "WHERE tin000 = " & intTool & _
                     " AND int000 = " & frm.lngUID
            ' A read-only forward cursor is enough here, because the query only checks that the
            ' record still exists under this tool.
            If rs.Open(cnADODB, cnRS(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                Try
                    ' An empty result counts as failure, so a record deleted in the meantime is
                    ' not copied.
                    If Not cnRS(0).BOF And Not cnRS(0).EOF Then
                        ' A failure of T000Get only sets blnRet, so the unlocks below still run.
                        If T000Get(frm, 0, My.Settings.Work_ID, intTool, frm.lngUID) Then
                        Else
                            blnRet = False
                        End If
                    Else
                        blnRet = False
                    End If
                Catch ex As Exception
                    Call Log(1, ex.Message, EventLogEntryType.Error)
                    blnRet = False
                Finally
                    rs.Close(cnRS(0))
                End Try
            Else
                Call Log(2, rs.Exception, EventLogEntryType.Warning)
                Beep()
                MessageBox.Show("他で開かれています。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                blnRet = False
            End If

            '///////////////////////////テーブルロック解除処理
            If cData.UnLock(cnADODB, strTableName, frm.intTool + My.Settings.Work_ID, frm.lngUID) Then
            Else
                Call Log(3, cData.Exception, EventLogEntryType.Warning)
            End If

            ' Matches the Lock call above: same table, tool and id.
            If cData.UnLock(cnADODB, strTableName, intTool, frm.lngUID) Then
            Else
                Call Log(4, cData.Exception, EventLogEntryType.Warning)
            End If
            '///////////////////////////ロック解除処理　ここまで
        Else
            Call Log(5, cData.Exception, EventLogEntryType.Warning)
            Beep()
            MessageBox.Show("他で開かれています。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        ' True only when the record was found and T000Get succeeded.
        Return blnRet

    End Function

    ''' <summary>
    ''' 見積明細データ切り取り処理
    ''' </summary>
    Public Function T000MeiCut(ByRef frm As Object, Optional ByRef strText() As String = Nothing) As Boolean
        Dim intResult As Short
        Dim intRowCnt As Integer
        Dim cData As New Common.Tool
        Dim cnADODB As ADODB.Connection = Nothing
        Dim objFRM As Object = Nothing
        Dim intLoop As Short
        Dim intData As Short
        Dim lstRow As ListViewItem
        Dim strTable As String = ""

        Dim treeview1 As TreeView = frm.TreeView(0)
        Dim lst As ListView = frm.ListView(0)

        ' With no strText, the rows come from the ListView selection and the user must confirm. A
        ' passed array skips the question and counts as Yes.
        If strText Is Nothing Then
            '確認
            For Each lstRow In lst.Items
                If lstRow.Selected Then
                    intRowCnt += 1
                End If
            Next
            ' The default button is No, so pressing Enter cancels. The answer is kept in
            ' My.Settings.Q000F_Action for the Select Case below.
            My.Settings.Q000F_Action = MessageBox.Show(intRowCnt & "件のデータを切り取りします。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        Else
            My.Settings.Q000F_Action = DialogResult.Yes
        End If

        Select Case My.Settings.Q000F_Action
            Case DialogResult.Yes
                intData = frm.intData
                Select Case intData
                    Case 0
                        intResult = frm.intTool
                        strTable = "t_0000"
                    Case 1
                        If Not strText Is Nothing Then
                            ' The tool number is the key's second character, converted implicitly
                            ' under Option Strict Off; for example "K3120" gives 3. With strText,
                            ' only the first entry decides the tool for every entry.
                            intResult = Mid(strText(0), 2, 1)
                        Else
                            intResult = Mid(treeview1.SelectedNode.Name, 2, 1)
                        End If
                        strTable = "t_1000"
                        ' In N100F mode 2, tool 0 is protected, and the cut stops before any lock
                        ' is taken.
                        If (N100F.intMode = 2) And (intResult = 0) Then
                            Beep()
                            MessageBox.Show("標準のデータは切り取りできません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return False
                        End If
                End Select
                Select Case frm.Name
                    Case "T000F"
                        objFRM = frm
                        cnADODB = My.Settings.ADODB_ConnectionClass
                    Case "T200F"
                        ' For T200F, the progress bar is drawn on the form held in frm.frm rather
                        ' than on frm itself.
                        objFRM = frm.frm
                        cnADODB = My.Settings.ADODB_ConnectionClass_Other
                End Select

                ' This lock covers the table for the whole tool, while T000MeiCopSub adds a
                ' per-record lock for each row.
                If cData.Lock(cnADODB, strTable, intResult) Then

                    Call T000PBar(objFRM, -1, 2, "切り取り中")
                    Call T000PBar(objFRM, 4, 0, "")

                    Try
                        ' The work area is emptied first, so afterwards it holds only the rows of
                        ' this cut.
                        If T000Del(frm, My.Settings.Work_ID) Then
                            If Not strText Is Nothing Then
                                For intLoop = 0 To strText.Length - 1
                                    ' The record id is the key from its third character on; for
                                    ' example "K3120" gives 120. It reaches T000MeiCopSub and
                                    ' T000MeiDelSub through lngUID.
                                    frm.lngUID = CInt(Mid(strText(intLoop), 3))
                                    ' The copy must succeed before the original is deleted. On the
                                    ' first failure the loop stops, and rows already processed
                                    ' stay cut.
                                    If T000MeiCopSub(frm, intResult, intData) Then
                                    Else
                                        Return False
                                    End If
                                    If T000MeiDelSub(frm, intResult, intData) Then
                                    Else
                                        Return False
                                    End If
                                Next intLoop
                            Else
                                For Each lstRow In lst.Items
                                    If lstRow.Selected Then
                                        ' Same key layout as for strText: characters from the
                                        ' third on give the record id.
                                        frm.lngUID = CInt(Mid(lstRow.Name, 3))
                                        If T000MeiCopSub(frm, intResult, intData) Then
                                        Else
                                            Return False
                                        End If
                                        If T000MeiDelSub(frm, intResult, intData) Then
                                        Else
                                            Return False
                                        End If
                                    End If
                                Next
                            End If
                        Else
                            Return False
                        End If
                    Catch ex As Exception
                        Call Log(1, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        ' The Finally block runs on every exit from the Try block, including the
                        ' early Return False. It reloads the list from the selected tree node,
                        ' resets the progress bar and releases the table lock.
                        lst.Items.Clear()
                        Call T000Lst(frm, 0, treeview1.SelectedNode.Name)
                        frm.intChange = True
                        Call T000PBar(objFRM, 4, 0, "")
                        Call T000PBar(objFRM, 1, 0, "")
                        If cData.UnLock(cnADODB, strTable, intResult) Then
                        Else
                            Call Log(2, cData.Exception, EventLogEntryType.Warning)
                        End If
                    End Try
                Else
                    Call Log(3, cData.Exception, EventLogEntryType.Warning)
                    Beep()
                    MessageBox.Show("他の機械で編集中です。実行できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
            ' Choosing No does nothing, and the function still returns True.
            Case DialogResult.No
        End Select
        Return True

    End Function

End Module
