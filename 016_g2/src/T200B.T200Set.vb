' Copies tree-level (会) entries and list-level (名) items from one form's views to the other form's
' side, or releases them again, depending on a mode and an index code. T200Set takes its direction
' from intMode: in modes 0 and 1 the source views come from frm.frm and the target from frm, and
' modes 10 and 11 swap both the forms and the two connections. It maps intMode and intInd to one
' operation code and locks the target's top table before any copy. The row work goes to
' T200SetKai, T200SetMei and T200SetMeiDel, and T000Tre and T000Lst then rebuild the target views.
' The largest ids recorded in frm.lngKaiID and frm.lngMeiID on the first copy gate the later
' release calls. T200SetKaiMei runs T200SetMei once for each 名 row of one 会 read from the source
' connection.
Partial Module T200B
    '===============================================================================
    '　機能：T200データセット(REL)
    '　戻値：True  - 正常
    '　　　：False - 異常
    '　備考：
    '===============================================================================
    Public Function T200Set(ByRef frm As T200F, ByRef intInd As Short) As Boolean
        ' Returns False on a missing selection, a domain mismatch, a refused lock, a failing
        ' helper or an exception, and True otherwise. It also returns True when the relevant
        ' SplitContainer2 Tag is 0 and nothing is done. Log codes 1 to 8 are distinct per call
        ' site, so a log entry identifies where the failure happened.
        Const P_FUNC_NAME As String = "T200Set"                                 '©
        Dim strSQL As String
        Dim tl As New Common.Tool
        Dim rs As New ADODB_Processing.Recordset
        Dim cn As ADODB.Connection = Nothing
        Dim cn_sub As ADODB.Connection = Nothing
        Dim fcn As Object = Nothing
        Dim tcn As Object = Nothing
        Dim strTBL1 As String = ""
        Dim strTBL2 As String = ""
        'frm
        Dim intData As Short = frm.intData
        Dim intMode As Short = frm.intMode

        ' intMode \ 10 + 1 is 1 for modes 0 and 1 and 2 for modes 10 and 11, so Choose picks the
        ' export or the import wording. In import mode, codes 0 and 1 are labelled as a release
        ' and codes 2 and 3 as the action, which matches the operation-code table below.
        Select Case intMode
            'ｴｸｽﾎﾟｰﾄ
            Case 0, 1
                Select Case intInd
                    Case 0, 1
                        T000PBar(frm.frm, -1, 4, Choose(((intMode \ 10) + 1), "ｴｸｽﾎﾟｰﾄ", "ｲﾝﾎﾟｰﾄ") & "実行中")
                    Case 2, 3
                        T000PBar(frm.frm, -1, 4, Choose(((intMode \ 10) + 1), "ｴｸｽﾎﾟｰﾄ解除", "ｲﾝﾎﾟｰﾄ解除") & "実行中")
                End Select

                'ｲﾝﾎﾟｰﾄ
            Case 10, 11
                Select Case intInd
                    Case 0, 1
                        T000PBar(frm.frm, -1, 4, Choose(((intMode \ 10) + 1), "ｴｸｽﾎﾟｰﾄ解除", "ｲﾝﾎﾟｰﾄ解除") & "実行中")
                    Case 2, 3
                        T000PBar(frm.frm, -1, 4, Choose(((intMode \ 10) + 1), "ｴｸｽﾎﾟｰﾄ", "ｲﾝﾎﾟｰﾄ") & "実行中")
                End Select
        End Select
        T000PBar(frm.frm, 4, 0, "")

        ' cn_sub always serves the target side, tcn, for the lock and the id reads, and cn is
        ' handed to the helpers alongside it. In mode 0, for example, the source is frm.frm with
        ' ADODB_ConnectionClass and the target is frm with ADODB_ConnectionClass_Other.
        Select Case intMode
            Case 0, 1
                cn = My.Settings.ADODB_ConnectionClass
                cn_sub = My.Settings.ADODB_ConnectionClass_Other
                fcn = frm.frm
                tcn = frm
            Case 10, 11
                cn = My.Settings.ADODB_ConnectionClass_Other
                cn_sub = My.Settings.ADODB_ConnectionClass
                fcn = frm
                tcn = frm.frm
        End Select
        ' fcn and tcn are typed Object, so TreeView(0) and ListView(0) are resolved at run time on
        ' whichever form was assigned above.
        Dim tview1 As TreeView = fcn.TreeView(0)
        Dim tview2 As TreeView = tcn.TreeView(0)
        Dim lview1 As ListView = fcn.ListView(0)
        Dim lview2 As ListView = tcn.ListView(0)
        Try
            '選択ﾃﾞｰﾀ
            Dim itemLoop As ListViewItem
            Dim lngKF10 As Integer
            Dim lngMT00 As Integer
            Dim lngKT00 As Integer
            Dim lngKF01 As Integer
            Dim lngKF00 As Integer

            Dim rsSrc(1) As ADODB.Recordset


            'ﾁｪｯｸ
            If tview1.SelectedNode Is Nothing Or tview2.SelectedNode Is Nothing Then
                Beep()
                MessageBox.Show("対象階層が選択されていません。",
                                "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            Dim intF00_1, intT00_1 As Short     'ﾄﾞﾒｲﾝ
            ' With intData 0 both domains are frm.intTool. With intData 1 the second character of
            ' each selected node's name is the domain: a name like "x3105" gives domain 3, and
            ' Mid(name, 3) later gives number 105. Differing domains are refused with a message.
            Select Case intData
                Case 0
                    intF00_1 = frm.intTool
                    intT00_1 = frm.intTool
                Case 1
                    intF00_1 = Mid(tview1.SelectedNode.Name, 2, 1)
                    intT00_1 = Mid(tview2.SelectedNode.Name, 2, 1)

                    If intF00_1 <> intT00_1 Then
                        Beep()
                        Select Case intMode
                            Case 0, 1
                                MessageBox.Show("標準のデータはエクスポートできません。",
                                                "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Case 10, 11
                                MessageBox.Show("標準のデータはインポートできません。",
                                                "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End Select
                        Return False
                    End If
            End Select
            T000PBar(frm.frm, 4, 0, "")


            ' Maps to an operation code. In export modes the code equals intInd. In import modes
            ' 0→2, 1→3, 2→0 and 3→1. Codes 0 and 1 therefore always run the copy branch and codes
            ' 2 and 3 the release branch, whichever the direction.
            Dim intFTYPE As Short
            Select Case intInd
                Case 0
                    Select Case intMode
                        Case 0, 1
                            intFTYPE = 0		      'エクスポート
                        Case 10, 11
                            intFTYPE = 2		      'インポート
                    End Select
                Case 1
                    Select Case intMode
                        Case 0, 1
                            intFTYPE = 1		      'エクスポート
                        Case 10, 11
                            intFTYPE = 3		      'インポート
                    End Select
                Case 2
                    Select Case intMode
                        Case 0, 1
                            intFTYPE = 2
                        Case 10, 11
                            intFTYPE = 0
                    End Select
                Case 3
                    Select Case intMode
                        Case 0, 1
                            intFTYPE = 3
                        Case 10, 11
                            intFTYPE = 1
                    End Select
            End Select
            T000PBar(frm.frm, 4, 0, "")


            Select Case intFTYPE
                '------------------------------------------------------------------
                'エクスポート
                '------------------------------------------------------------------
                Case 0, 1
                    ' The table locked is t_0000 for intData 0 and t_1000 for intData 1.
                    Select Case intData
                        Case 0
                            strTBL1 = "t_0000"
                        Case 1
                            strTBL1 = "t_1000"
                    End Select
                    ' The lock is taken on the target connection with the target form's intTool.
                    ' It is held for the whole copy, and the Finally below releases it even when a
                    ' Return False leaves early.
                    If tl.Lock(cn_sub, strTBL1, tcn.intTool) = True Then
                        Try
                            Select Case intData
                                Case 0
                                    strTBL2 = "t_0020"
                                Case 1
                                    strTBL2 = "t_1010"
                            End Select
                            ' With ascending order the last row holds the largest int000: ids 1, 2
                            ' and 7 give lngKT00 = 7. If MoveLast reports False, lngKT00 stays 0.
                            strSQL = "SELECT int000" &
                                     " FROM " & strTBL2 &
                                     " ORDER BY int000"
                            If rs.Open(cn_sub, rsSrc(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                                Try
                                    If rs.MoveLast(rsSrc(0)) = True Then
                                        lngKT00 = rsSrc(0).Fields("int000").Value
                                    End If
                                Catch ex As Exception
                                    Call GlobB.Log(1, ex.Message, EventLogEntryType.Error)
                                    Return False
                                Finally
                                    rs.Close(rsSrc(0))
                                End Try
                            Else
                                Call GlobB.Log(2, rs.Exception, EventLogEntryType.Warning)
                                Return False
                            End If
                            ' -1 means unset, so lngMeiID keeps the largest 名 id seen before the
                            ' first copy through this frm. The release branch only passes items
                            ' numbered above it: with 40 recorded, items 41 and up can be
                            ' released, and 40 and below are never touched.
                            If frm.lngMeiID = -1 Then
                                frm.lngMeiID = lngKT00
                            End If

                            ' The Tag of the source form's SplitContainer2 selects the level. 0
                            ' does nothing, 1 works at tree (会) level and 2 works on list items.
                            Select Case CShort(fcn.SplitContainer2.Tag)
                                Case 0
                                Case 1
                                    Select Case intData
                                        Case 0
                                            strTBL2 = "t_0000"
                                        Case 1
                                            strTBL2 = "t_1000"
                                    End Select
                                    ' Same largest-id read for the top table, giving lngKF00 and,
                                    ' on first use, frm.lngKaiID. The release branch only checks
                                    ' lngKaiID for being set.
                                    strSQL = "SELECT int000" &
                                             " FROM " & strTBL2 &
                                             " ORDER BY int000"
                                    If rs.Open(cn_sub, rsSrc(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                                        Try
                                            If rs.MoveLast(rsSrc(0)) = True Then
                                                lngKF00 = rsSrc(0).Fields("int000").Value
                                            End If
                                        Catch ex As Exception
                                            Call GlobB.Log(3, ex.Message, EventLogEntryType.Error)
                                            Return False
                                        Finally
                                            rs.Close(rsSrc(0))
                                        End Try
                                    Else
                                        Call GlobB.Log(4, rs.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If
                                    If frm.lngKaiID = -1 Then
                                        frm.lngKaiID = lngKF00
                                    End If

                                    Select Case intFTYPE
                                        Case 0
                                            ' Numbers are the node name from its third character
                                            ' on, implicitly converted to Integer. The source
                                            ' node's number goes in lngMT00 and the target node's
                                            ' in lngKF01.
                                            lngMT00 = Mid(tview1.SelectedNode.Name, 3)     '適用先会番号
                                            lngKF01 = Mid(tview2.SelectedNode.Name, 3)     '複写元会番号
                                            '会ｲﾝﾎﾟｰﾄ
                                            If T200SetKai(frm, intFTYPE, cn, cn_sub, intF00_1, intT00_1, intData, intMode, lngKT00, lngMT00, lngKF00, lngKF01, tview1.SelectedNode.Text) = True Then
                                            Else
                                                Return False
                                            End If
                                            'ｲﾝﾎﾟｰﾄした会は複写元へ
                                            T000Tre(tcn, 0, tview2.SelectedNode.Name)
                                            ' The target list is cleared before T000Lst refills it
                                            ' for the target's selected node, after T000Tre has
                                            ' rebuilt that node's tree. intChange is then set to
                                            ' -1.
                                            lview2.Items.Clear()
                                            T000Lst(tcn, 0, tview2.SelectedNode.Name)
                                            frm.intChange = -1
                                        Case 1      '名ｲﾝﾎﾟｰﾄ
                                            lngKF01 = Mid(tview2.SelectedNode.Name, 3)     '会番号
                                            ' Code 1 at tree level copies every item in the source
                                            ' list into target 会 lngKF01, regardless of selection.
                                            ' The largest 名 id read earlier is passed unchanged on
                                            ' every call, and the first failure stops the loop.
                                            For Each itemLoop In lview1.Items
                                                lngKF10 = Mid(itemLoop.Name, 3)
                                                If T200SetMei(frm, cn, cn_sub, intF00_1, intT00_1, intData, intMode, lngKF10, lngKT00, lngKF01) = True Then
                                                Else
                                                    Return False
                                                End If
                                            Next
                                            lview2.Items.Clear()
                                            T000Lst(tcn, 0, tview2.SelectedNode.Name)
                                    End Select
                                Case 2
                                    lngKF01 = Mid(tview2.SelectedNode.Name, 3)     '会番号
                                    ' At list level, code 0 copies only the selected source items
                                    ' and code 1 copies all of them, each into target 会 lngKF01.
                                    For Each itemLoop In lview1.Items
                                        Select Case intFTYPE
                                            Case 0      '名ｲﾝﾎﾟｰﾄ
                                                If itemLoop.Selected = True Then
                                                    lngKF10 = Mid(itemLoop.Name, 3)
                                                    If T200SetMei(frm, cn, cn_sub, intF00_1, intT00_1, intData, intMode, lngKF10, lngKT00, lngKF01) = True Then
                                                    Else
                                                        Return False
                                                    End If
                                                End If
                                            Case 1      '全名ｲﾝﾎﾟｰﾄ
                                                lngKF10 = Mid(itemLoop.Name, 3)
                                                If T200SetMei(frm, cn, cn_sub, intF00_1, intT00_1, intData, intMode, lngKF10, lngKT00, lngKF01) = True Then
                                                Else
                                                    Return False
                                                End If
                                        End Select
                                    Next
                                    lview2.Items.Clear()
                                    T000Lst(tcn, 0, tview2.SelectedNode.Name)
                                    frm.intChange = -1
                            End Select
                        Catch ex As Exception
                            Call GlobB.Log(5, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            'ﾛｯｸ解除
                            If tl.UnLock(cn_sub, strTBL1, tcn.intTool) = True Then
                            Else
                                Call GlobB.Log(6, tl.Exception, EventLogEntryType.Warning)
                            End If
                        End Try
                    Else
                        ' The lock was refused, so the user is told the data is being edited
                        ' elsewhere and nothing is copied.
                        Call GlobB.Log(7, tl.Exception, EventLogEntryType.Warning)
                        Beep()
                        MessageBox.Show("他の機械で編集中です。実行できません。",
                                        "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return False
                    End If
                    '------------------------------------------------------------------
                    'インポート
                    '------------------------------------------------------------------
                Case 2, 3
                    ' Unlike the copy branch, this branch takes no lock and reads the Tag of the
                    ' target form's SplitContainer2.
                    Select Case intFTYPE
                        Case 2
                            '複写元を削除
                            Select Case CShort(tcn.SplitContainer2.Tag)
                                Case 0
                                Case 1
                                    ' This requires frm.lngKaiID to have been set by an earlier
                                    ' tree-level copy through this frm. Otherwise it only beeps
                                    ' and the function still returns True.
                                    If frm.lngKaiID <> -1 Then
                                        lngMT00 = Mid(tview2.SelectedNode.Name, 3) '会番号
                                        ' Only lngMT00 is assigned on this path, so lngKT00,
                                        ' lngKF00 and lngKF01 reach T200SetKai as 0 or as values
                                        ' from earlier in this call, and the text is empty.
                                        If T200SetKai(frm, intFTYPE, cn, cn_sub, intF00_1, intT00_1, intData, intMode, lngKT00, lngMT00, lngKF00, lngKF01, "") = True Then
                                        Else
                                            Return False
                                        End If
                                        ' The node is removed from the tree before the refresh.
                                        ' The calls that follow use whatever node the tree reports
                                        ' as selected afterwards.
                                        tview2.Nodes.Remove(tview2.SelectedNode)
                                        T000TreGak(tcn, tview2.SelectedNode.Name, 2)
                                        T000Tre(tcn, 0, tview2.SelectedNode.Name)
                                        lview2.Items.Clear()
                                        T000Lst(tcn, 0, tview2.SelectedNode.Name)
                                    Else
                                        Beep()
                                    End If
                                Case 2
                                    ' Only selected target items numbered above frm.lngMeiID reach
                                    ' T200SetMeiDel. Items equal to or below it are skipped
                                    ' without a message, and an unset lngMeiID just beeps.
                                    If frm.lngMeiID <> -1 Then
                                        For Each itemLoop In lview2.Items
                                            If itemLoop.Selected = True Then
                                                lngKT00 = Mid(itemLoop.Name, 3) '名番号
                                                If lngKT00 > frm.lngMeiID Then      'ﾃﾞﾌｫﾙﾄ以外
                                                    If T200SetMeiDel(frm, cn, cn_sub, intF00_1, intT00_1, intData, intMode, lngKT00) = True Then
                                                    Else
                                                        Return False
                                                    End If
                                                End If
                                            End If
                                        Next
                                        lview2.Items.Clear()
                                        T000Lst(tcn, 0, tview2.SelectedNode.Name)
                                    Else
                                        Beep()
                                    End If
                            End Select
                        Case 3
                            ' Code 3 applies the same lngMeiID rule to every target item, selected
                            ' or not.
                            If frm.lngMeiID <> -1 Then
                                For Each itemLoop In lview2.Items
                                    lngKT00 = Mid(itemLoop.Name, 3) '名番号
                                    If lngKT00 > frm.lngMeiID Then      'ﾃﾞﾌｫﾙﾄ以外
                                        If T200SetMeiDel(frm, cn, cn_sub, intF00_1, intT00_1, intData, intMode, lngKT00) = True Then
                                        Else
                                            Return False
                                        End If
                                    End If
                                Next
                                lview2.Items.Clear()
                                T000Lst(tcn, 0, tview2.SelectedNode.Name)
                            Else
                                Beep()
                            End If
                    End Select
            End Select
        Catch ex As Exception
            ' Any exception not handled inside ends the call with log code 8 and False.
            Call GlobB.Log(8, ex.Message, EventLogEntryType.Error)
            Return False
        Finally
            ' Runs on every exit, including the early Return False paths, so both T000PBar resets
            ' always happen after the checks start.
            T000PBar(frm.frm, 4, 0, "")      '©追加
            T000PBar(frm.frm, 1, 0, "")
        End Try

        Return True
    End Function

    '===============================================================================
    '　機能：T200データｾｯﾄ
    '　戻値：
    '　備考：Ｆは選択された項目、Ｔはログインした項目
    '　　　：ＦのＤＢオープンはコーリング側で実施
    '===============================================================================
    Public Function T200SetKaiMei(ByRef frm As T200F,
                                  ByRef ADODBF_ConnectionClass As ADODB.Connection,
                                  ByRef ADODBT_ConnectionClass As ADODB.Connection,
                                  ByRef intFTool As Short,
                                  ByRef intTTool As Short,
                                  ByRef intData As Short,
                                  ByRef intMode As Short,
                                  ByRef lngMT00 As Integer,
                                  ByRef lngKT00 As Integer,
                                  ByRef lngKF01 As Integer) As Boolean
        ' Reads, from the source connection, every 名 row whose tin000 equals intFTool and whose
        ' int001 equals lngKF01, and calls T200SetMei once per row with that row's int000. lngMT00
        ' and lngKT00 are passed unchanged in the argument positions where T200Set passes the
        ' largest 名 id and the target 会 number. The first False from T200SetMei ends the loop with
        ' False, and rows already handled are not undone here.
        Const P_FUNC_NAME As String = "T200SetKaiMei"                                 '©
        Dim rs As New ADODB_Processing.Recordset
        Dim rsSrc(1) As ADODB.Recordset
        Dim lngKF10 As Integer
        Dim strSQL As String
        Dim strTBLNAME1 As String = ""
        ' The table is t_0020 for intData 0 and t_1010 for intData 1, the same tables T200Set
        ' reads its largest 名 id from.
        Select Case intData
            Case 0
                strTBLNAME1 = "t_0020"
            Case 1
                strTBLNAME1 = "t_1010"
        End Select
        strSQL = ModuB.SQL_SELECT_FROM(strTBLNAME1) &
                 " WHERE tin000 = " & intFTool &
                 " AND int001 = " & lngKF01
        ' A forward-only, read-only cursor is enough because the rows are visited once, in order,
        ' with MoveNext.
        If rs.Open(ADODBF_ConnectionClass,
                   rsSrc(0),
                   strSQL,
                   ADODB.CursorTypeEnum.adOpenForwardOnly,
                   ADODB.LockTypeEnum.adLockReadOnly,
                   -1) = True Then
            Try
                ' If MoveFirst reports False, the loop is skipped and the function still returns
                ' True with nothing done.
                If rs.MoveFirst(rsSrc(0)) = True Then
                    Do Until rsSrc(0).EOF = True
                        lngKF10 = rsSrc(0).Fields("int000").Value          'ｲﾝﾎﾟｰﾄ元会番号
                        If T200SetMei(frm, ADODBF_ConnectionClass, ADODBT_ConnectionClass, intFTool, intTTool, intData, intMode, lngKF10, lngMT00, lngKT00) = True Then
                        Else
                            Return False
                        End If
                        rsSrc(0).MoveNext()
                    Loop
                End If
            Catch ex As Exception
                Call GlobB.Log(1, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                ' The recordset is closed on every path out of the loop, including the early
                ' Return False and an exception.
                rs.Close(rsSrc(0))
            End Try
        Else
            ' Log code 2 marks a failed open, as distinct from code 1 for an exception while
            ' iterating.
            Call GlobB.Log(2, rs.Exception, EventLogEntryType.Warning)
            Return False
        End If

        Return True
    End Function
End Module
