' Renames an entry shown in a form's tree by writing the new text into the vch010 column of ADODB
' tables, and returns True when it refuses or fails and False when it succeeds. Each function
' reads frm.intData to pick the tables, splits strKey into a tool digit and a row id, and picks
' the connection from the form's name. Each then takes a master lock on the table and tool and
' edits the row. Nested Finally blocks always close recordsets and release locks, even when an
' inner branch returns early. strTxt is ByRef, so callers get back the text as stored.
Partial Module T000B
    ''' <summary>
    ''' 階層のTree名称変更
    ''' </summary>
    ''' <param name="frm">名称変更するフォームのオブジェクト（.intTool必要）</param>
    ''' <param name="strKey">TreeのNodeキー</param>
    ''' <param name="strTxt">変更後の名称</param>
    ''' <returns>True:NG/False:OK</returns>
    ''' <remarks></remarks>
    Public Function T000KaiNamCha(ByRef frm As Object, ByRef strKey As String, ByRef strTxt As String) As Boolean
        Dim oclsTool As New Common.Tool

        'ローカル変数
        Dim intTool As Short
        Dim cnn As ADODB.Connection = Nothing
        ' rcd wraps recordset calls; each returns True on success and leaves its error text in
        ' rcd.Exception, which the Else branches log.
        Dim rcd As New ADODB_Processing.Recordset
        Dim lngUID As Integer
        ' Slot 0 holds the row being renamed, and slot 1 holds the forward-only scan of rows
        ' sharing its int001 value.
        Dim rst(1) As ADODB.Recordset
        Dim Sql As String
        Dim strTbl As String = ""

        '種々-0
        If strTxt = vbNullString Then Return True '入力がなにもない場合

        'ソート変更の場合は処理しない
        Select Case CShort(frm.intData)
            Case 0 'Tree生成時
                '選択行から抽出
                intTool = CShort(frm.intTool)
                '階層マスタ
                strTbl = "t_0000"

            ' For intData 1 the tool comes from the second character of strKey; a key such as
            ' "x2157" gives intTool 2.
            Case 1
                '選択行から抽出
                intTool = CShort(Mid(strKey, 2, 1))
                '品目分類マスタ
                strTbl = "t_1000"
                '標準の階層は編集しない
                If N100F.intMode = 2 And intTool = 0 Then
                    Beep()
                    MessageBox.Show("標準の階層は変更できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return True
                End If
        End Select

        '種々-1
        Select Case frm.Name
            ' Only these two form names assign cnn; any other form leaves it Nothing when it
            ' reaches Lock.
            Case "T000F" 'ログイン
                cnn = My.Settings.ADODB_ConnectionClass
            Case "T200F" '共通操作以外
                cnn = My.Settings.ADODB_ConnectionClass_Other
        End Select

        'マスタLock状態
        If oclsTool.Lock(cnn, strTbl, intTool) = True Then

            Try
                ' Everything after the first two characters is the row id; "x2157" gives lngUID
                ' 157.
                lngUID = CInt(Mid(strKey, 3))
                Sql = ModuB.SQL_SELECT_FROM(strTbl) & _
                " WHERE tin000 = " & intTool & _
                " AND int000 = " & lngUID
                ' A dynamic, optimistic cursor is opened so the same recordset can be assigned and
                ' updated at the end.
                If rcd.Open(cnn, rst(0), Sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then

                    Try
                        'rstのデータが欠落のときに処理の対象ではないのでロールバックしない
                        If rst(0).BOF = False And rst(0).EOF = False Then
                            ' The column's DefinedSize is passed to Lenstr, and its result
                            ' replaces strTxt before the duplicate check, so the check compares
                            ' the same text that will be stored.
                            strTxt = ModuB.Lenstr(strTxt, rst(0).Fields("vch010").DefinedSize, 0, -1, "名称")

                            '「strTxt」と名称が同一のものの存在数を求める名称が同じのが複数の場合
                            Sql = "SELECT int000,vch010 FROM " & strTbl & _
                                  " WHERE tin000 = " & intTool & _
                                  " AND int001 = " & rst(0).Fields("int001").Value & _
                                  " ORDER BY int002"
                            If rcd.Open(cnn, rst(1), Sql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                                Try
                                    If rcd.MoveFirst(rst(1)) = True Then
                                        Do Until rst(1).EOF = True
                                            ' The target's own row is skipped by id, so saving a
                                            ' name unchanged does not count as a clash.
                                            If rst(1).Fields("int000").Value <> lngUID AndAlso rst(1).Fields("vch010").Value = strTxt Then
                                                'すでに登録されているので対象外
                                                Beep()
                                                ' SelectedNode.Text still shows the old name, since
                                                ' the tree has not been changed yet.
                                                MessageBox.Show("「" & frm.TreeView(0).SelectedNode.Text & "」の名前を変更できません。" & vbCr & _
                                                                "指定されたフォルダ名は既に存在します。" & vbCr & _
                                                                "別の名前を指定してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                ' Returning here still runs every enclosing Finally,
                                                ' closing rst(1) and rst(0) and releasing the table
                                                ' lock.
                                                Return True
                                            End If
                                            rst(1).MoveNext()
                                        Loop
                                    End If
                                Catch ex As Exception
                                    Log(1, ex.Message, EventLogEntryType.Error)
                                    Return True
                                Finally
                                    rcd.Close(rst(1))
                                End Try
                            Else
                                Log(2, rcd.Exception, EventLogEntryType.Warning)
                                Return True
                            End If

                            '更新
                            rst(0).Fields("vch010").Value = strTxt
                            If rcd.Update(rst(0)) = True Then
                                ' frm.intChange is raised only after a successful update, so the
                                ' form can tell that data changed.
                                frm.intChange = True
                            Else
                                Log(3, rcd.Exception, EventLogEntryType.Warning)
                                ' CancelUpdate drops the pending edit so the recordset is not
                                ' closed with a half-applied change.
                                rcd.CancelUpdate(rst(0))
                                Return True
                            End If
                        Else
                            Beep()
                            MessageBox.Show("既に削除されています。実行できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return True
                        End If
                    Catch ex As Exception
                        Log(4, ex.Message, EventLogEntryType.Error)
                        Return True
                    Finally
                        rcd.Close(rst(0))
                    End Try
                Else
                    Log(5, rcd.Exception, EventLogEntryType.Warning)
                    Return True
                End If
            Catch ex As Exception
                Log(6, ex.Message, EventLogEntryType.Error)
                Return True
            Finally
                ' UnLock runs on every path that got past Lock; its failure is only logged and
                ' does not change the result.
                If oclsTool.UnLock(cnn, strTbl, intTool) = False Then
                    Log(7, oclsTool.Exception, EventLogEntryType.Warning)
                End If
            End Try
        Else
            ' Lock failure means another machine holds the table, so nothing was read or written.
            Log(8, oclsTool.Exception, EventLogEntryType.Warning)
            Beep()
            MessageBox.Show("他の機械で編集中です。実行できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return True
        End If

        ' This is reached only when the row was found, no sibling clash existed, and Update
        ' succeeded.
        Return False
    End Function
    ''' <summary>
    ''' 品目名称・人名称・地名称・装置名称の変更
    ''' </summary>
    ''' <param name="frm">名称変更するフォームのオブジェクト（.intData・.intTool必要）</param>
    ''' <param name="strKey">TreeのNodeキー</param>
    ''' <param name="strTxt">変更後の名称</param>
    ''' <returns>True:NG/False:OK</returns>
    ''' <remarks></remarks>
    Public Function T000MeiNamCha(ByRef frm As Object, ByRef strKey As String, ByRef strTxt As String) As Boolean
        ' Two lock helpers are used: tool for the master table of a tool, and oclsData for one
        ' record's data table.
        Dim tool As New Common.Tool
        Dim oclsData As New Common.Data

        'ローカル変数
        Dim cnn As ADODB.Connection = Nothing
        Dim rcd As New ADODB_Processing.Recordset
        Dim intTool As Short
        Dim intData As Short
        Dim lngUID As Integer
        Dim lsv As ListView
        Dim rst(1) As ADODB.Recordset
        Dim wk As String
        Dim wkKey As String = ""
        Dim lbl As String = "" 'ラベル
        Dim Sql As String
        Dim arw As String = "" 'データファイル名

        '種々-0
        If strTxt = vbNullString Then Return True '入力がなにもない場合

        Dim tvw As TreeView
        tvw = frm.TreeView(0)
        lsv = frm.ListView(0)

        '種々-1
        intData = CShort(frm.intData)
        ' lngUID comes from strKey characters 3 onward for both intData values, as in the
        ' tree-rename function above.
        lngUID = CInt(Mid(strKey, 3))
        Select Case intData
            ' intData 0 pairs master t_0000 with data table t_0020 and the editor form name E000F.
            Case 0 'ツール
                '選択行から抽出
                intTool = CShort(frm.intTool)
                arw = "t_0000"
                wkKey = "t_0020"
                lbl = "E000F"
            ' intData 1 pairs master t_1000 with data table t_1010 and form O000F; its tool comes
            ' from the key, not the form.
            Case 1 '品目名称
                '選択行から抽出
                intTool = CShort(Mid(strKey, 2, 1))
                arw = "t_1000"
                wkKey = "t_1010"
                lbl = "O000F"
                '標準の階層は編集しない
                If N100F.intMode = 2 And intTool = 0 Then
                    Beep()
                    MessageBox.Show("標準の名称は変更できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return True
                End If
        End Select

        '既に開かれている場合は処理しない
        For Each wkfrm As Object In My.Application.OpenForms
            ' AndAlso means intTool and lngUID are read late-bound only on forms whose name
            ' matches lbl, which are the forms expected to carry those members.
            If wkfrm.Name = lbl AndAlso (wkfrm.intTool = intTool And wkfrm.lngUID = lngUID) Then
                wkfrm.BringToFront()
                Beep()
                MessageBox.Show("既に開かれています。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return True
            End If
        Next

        '種々-2
        Select Case frm.Name
            Case "T000F"
                cnn = My.Settings.ADODB_ConnectionClass
            Case "T200F"
                cnn = My.Settings.ADODB_ConnectionClass_Other
        End Select

        'マスタLock状態
        If tool.Lock(cnn, arw, intTool) = True Then
            Try
                'データファイルLock状態
                If oclsData.Lock(cnn, wkKey, intTool, lngUID) = True Then
                    Try
                        ' frm.intData is read again late-bound; it holds the same value copied
                        ' earlier into intData.
                        Select Case frm.intData
                            Case 0 '品名名称・ツール
                                'レジストリから取得
                                wk = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\" & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & GlobB.System_Id & "\list", "vch010", Nothing))
                                ' A stored "-" counts as no selection, and an empty value skips
                                ' the write entirely while still returning False.
                                If wk = "-" Then wk = ""
                                If Len(wk) <> 0 Then
                                    ' CInt(wk) throws on non-numeric registry text; the outer
                                    ' Catch then logs it and returns True.
                                    Sql = ModuB.SQL_SELECT_FROM("t_0036") & _
                                    " WHERE tin000 = " & intTool & _
                                    " AND int000 = " & lngUID & _
                                    " AND tin001 = 0 AND int001 = " & CInt(wk)
                                    If rcd.Open(cnn, rst(1), Sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                                        Try
                                            ' An existing row for this tool, id, tin001 0 and
                                            ' selection is updated in place; otherwise the Else
                                            ' inserts one, making this branch an insert-or-update.
                                            If rst(1).EOF = False And rst(1).BOF = False Then
                                                strTxt = ModuB.Lenstr(strTxt, rst(1).Fields("vch010").DefinedSize, 0, -1, "名称")
                                                rst(1).Fields("vch010").Value = strTxt
                                                If rcd.Update(rst(1)) = True Then
                                                    '登録
                                                Else
                                                    Log(1, rcd.Exception, EventLogEntryType.Warning)
                                                    rcd.CancelUpdate(rst(1))
                                                    Return True
                                                End If
                                            Else
                                                '登録
                                                If rcd.AddNew(rst(1)) = True Then
                                                    rst(1).Fields("tin000").Value = intTool
                                                    rst(1).Fields("int000").Value = lngUID
                                                    rst(1).Fields("tin001").Value = 0
                                                    rst(1).Fields("int001").Value = CInt(wk)
                                                    strTxt = ModuB.Lenstr(strTxt, rst(1).Fields("vch010").DefinedSize, 0, -1, "名称")
                                                    rst(1).Fields("vch010").Value = strTxt
                                                    ' An empty True branch means success just falls
                                                    ' through; only a failed Update cancels and returns
                                                    ' True.
                                                    If rcd.Update(rst(1)) = True Then
                                                    Else
                                                        Log(2, rcd.Exception, EventLogEntryType.Warning)
                                                        rcd.CancelUpdate(rst(1))
                                                        Return True
                                                    End If
                                                Else
                                                    Log(3, rcd.Exception, EventLogEntryType.Warning)
                                                    Return True
                                                End If
                                            End If
                                        Catch ex As Exception
                                            Log(4, ex.Message, EventLogEntryType.Error)
                                            Return True
                                        Finally
                                            rcd.Close(rst(1))
                                        End Try
                                    Else
                                        Log(5, rcd.Exception, EventLogEntryType.Warning)
                                        Return True
                                    End If
                                End If

                            ' The intData 1 branch updates the t_1010 row for this tool and id. It
                            ' is the only branch that sets frm.intChange.
                            Case 1 '品目名
                                '存在チェック
                                Sql = "SELECT vch010 FROM " & wkKey & _
                                " WHERE tin000 = " & intTool & _
                                " AND int000 = " & lngUID
                                If rcd.Open(cnn, rst(0), Sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                                    Try
                                        '存在
                                        If rst(0).BOF = False And rst(0).EOF = False Then
                                            strTxt = ModuB.Lenstr(strTxt, rst(0).Fields("vch010").DefinedSize, 0, -1, "名称")
                                            rst(0).Fields("vch010").Value = strTxt
                                            If rcd.Update(rst(0)) = True Then
                                                frm.intChange = True
                                            Else
                                                Log(6, rcd.Exception, EventLogEntryType.Warning)
                                                rcd.CancelUpdate(rst(0))
                                                Return True
                                            End If
                                        Else
                                            ' A missing row is only logged here, unlike the tree
                                            ' rename, which shows a message.
                                            Log(7, "BOF or EOF", EventLogEntryType.Warning)
                                            Return True
                                        End If
                                    Catch ex As Exception
                                        Log(8, ex.Message, EventLogEntryType.Error)
                                        Return True
                                    Finally
                                        rcd.Close(rst(0))
                                    End Try
                                Else
                                    Log(9, rcd.Exception, EventLogEntryType.Warning)
                                    Return True
                                End If
                        End Select
                    Catch ex As Exception
                        Log(10, ex.Message, EventLogEntryType.Error)
                        Return True
                    Finally
                        ' The data lock is released before the master-lock Finally below runs,
                        ' even after a Return inside the Select.
                        If oclsData.UnLock(cnn, wkKey, intTool, lngUID) = False Then
                            Log(11, oclsData.Exception, EventLogEntryType.Warning)
                        End If
                    End Try
                Else
                    ' A failed data lock still passes through the outer Finally, which releases
                    ' the master lock taken just before.
                    Log(12, oclsData.Exception, EventLogEntryType.Warning)
                    Beep()
                    MessageBox.Show("他で開かれています。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return True
                End If
            Catch ex As Exception
                Log(13, ex.Message, EventLogEntryType.Error)
                Return True
            Finally
                ' The master unlock runs last on every path that got past tool.Lock; its failure
                ' is only logged.
                If tool.UnLock(cnn, arw, intTool) = False Then
                    Log(14, tool.Exception, EventLogEntryType.Warning)
                End If
            End Try
        Else
            Log(15, tool.Exception, EventLogEntryType.Warning)
            Beep()
            MessageBox.Show("他の機械で編集中です。実行できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return True
        End If

        ' False also covers the intData 0 case where no registry selection existed and nothing was
        ' written.
        Return False
    End Function

End Module
