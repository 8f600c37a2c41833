' Moves a tree of work-area rows, with the detail rows that belong to them, from one tool code to
' another, and keeps two user-interface helpers for the same screen. T000KaiCutSub walks the tree
' depth-first through recursion. For each node it hands every detail row to T000MeiCopSub and then
' T000MeiDelSub, giving them the row key through frm.lngUID. It then copies the node's own header
' rows under a new tin000 and deletes the originals. T000LstNo seeds missing registry entries for
' list display positions, and T000PBar drives the status-bar progress bar through numbered modes.
Imports Microsoft.VisualBasic.Compatibility

Partial Module T000B
    ''' <summary>
    ''' 工程切削
    ''' </summary>
    ''' <param name="frm">イメージ</param>
    ''' <param name="intTool">I  :工程CODE</param>
    ''' <param name="intData">I  :対象データ
    '''                        0:原本データ
    '''                        1:マスタデータ
    ''' </param>
    ''' <param name="lngK01">I  :工区</param>
    ''' <returns>True:正常, False:以上</returns>
    Public Function T000KaiCutSub(ByRef frm As Object, _
                                  ByRef intTool As Short, _
                                  ByRef intData As Short, _
                                  ByRef lngK01 As Integer) As Boolean
        Dim cnADO As ADODB.Connection = Nothing
        Dim cmADO As New ADODB_Processing.Command
        Dim rsADO As New ADODB_Processing.Recordset
        Dim rcADO(1) As ADODB.Recordset
        Dim vntSQL As String
        Dim lngK02 As Integer        '工区ﾉｰﾄﾞ連番
        Dim strSQLH0 As String = ""  '工区ﾃｰﾌﾞﾙ名
        Dim strSQLD0 As String = ""  '工程ﾃｰﾌﾞﾙ名
        ' The form name picks the connection; for any other form cnADO stays Nothing, and every
        ' later Open and Execute receives that.
        Select Case frm.Name
            Case "T000F" '工区入力
                cnADO = My.Settings.ADODB_ConnectionClass
            Case "T200F"
                cnADO = My.Settings.ADODB_ConnectionClass_Other  '副部品構成ADODB
        End Select

        'テーブル名設定
        Select Case intData
            ' Only 0 and 1 select a header table; any other intData leaves strSQLH0 empty, and
            ' every query below is built from it.
            Case 0
                strSQLH0 = "t_0000"
            Case 1
                strSQLH0 = "t_1000"
        End Select

        '空白工区の存在チェック
        vntSQL = "SELECT int000 FROM " & strSQLH0 & " WHERE tin000 = " & CStr(intTool) & " AND int001 = " & CStr(lngK01) & " ORDER BY int002"
        ' Header rows whose int001 equals lngK01 are the children of that node, and int000 is each
        ' child's own key. Example: for lngK01 = 5 with children 7 and 9, the whole subtree of 7
        ' is handled before 9, and node 5's own rows are moved last.
        If (rsADO.Open(cnADO, rcADO(0), vntSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)) Then
            Try
                ' Every Return False inside these Try blocks still runs the Finally, so the
                ' recordset opened here is closed on every exit path.
                If rsADO.MoveFirst(rcADO(0)) Then
                    Do Until rcADO(0).EOF
                        ' The recursive call runs before this child's detail rows are read, so
                        ' grandchildren and their details are moved before the child's own
                        ' details.
                        lngK02 = rcADO(0).Fields("int000").Value
                        '工程ﾌｧｲﾙの更新
                        If T000KaiCutSub(frm, intTool, intData, lngK02) = True Then
                        Else
                            Return False
                        End If
                        'テーブル名設定
                        Select Case intData
                            Case 0
                                strSQLD0 = "t_0020"
                            Case 1
                                strSQLD0 = "t_1010"
                        End Select
                        ' Detail rows attach to the child key lngK02, not to lngK01, so each
                        ' node's details are handled in the iteration that visits that node.
                        vntSQL = "SELECT int000 FROM " & strSQLD0 & " WHERE tin000 = " & CStr(intTool) & " AND int001 = " & CStr(lngK02) & " ORDER BY int000"
                        If (rsADO.Open(cnADO, rcADO(1), vntSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)) Then
                            Try
                                If rsADO.MoveFirst(rcADO(1)) Then
                                    ' The copy and delete calls receive no row key as an argument;
                                    ' the key reaches them only through frm.lngUID, set just
                                    ' before. Copy runs before delete, so a failed copy returns
                                    ' before the row is removed.
                                    Do Until rcADO(1).EOF
                                        '工程ﾌｧｲﾙの更新
                                        'Formの参照(lngUID)
                                        frm.lngUID = rcADO(1).Fields("int000").Value
                                        'T000メインに切り替え
                                        'コピー
                                        If T000MeiCopSub(frm, intTool, intData) = True Then
                                        Else
                                            Return False
                                        End If
                                        '削除
                                        If T000MeiDelSub(frm, intTool, intData) = True Then
                                        Else
                                            Return False
                                        End If
                                        rcADO(1).MoveNext()
                                    Loop
                                End If
                            Catch ex As Exception
                                Call Log(1, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                ' rcADO(1) is reopened on every outer iteration, so it must be
                                ' closed here before the next child is processed.
                                rsADO.Close(rcADO(1))
                            End Try
                        Else
                            Call Log(2, rsADO.Exception, EventLogEntryType.Warning)
                            Return False
                        End If
                        rcADO(0).MoveNext()
                    Loop
                End If
            Catch ex As Exception
                Call Log(3, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                ' Each recursion level declares its own rcADO array, so closing rcADO(0) here does
                ' not affect the recordsets of the caller.
                rsADO.Close(rcADO(0))
            End Try
        Else
            Call Log(4, rsADO.Exception, EventLogEntryType.Warning)
            Return False
        End If
        ' rcADO(0) is opened dynamic and optimistic because it is the target for AddNew and
        ' Update. The rows to copy are read separately through the read-only rcADO(1).
        vntSQL = SQL_SELECT_FROM(strSQLH0)
        If (rsADO.Open(cnADO, rcADO(0), vntSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)) Then
            Try
                'UPDATE
                vntSQL = SQL_SELECT_FROM(strSQLH0) & _
                          " WHERE tin000 = " & CStr(intTool) & " AND int001 = " & CStr(lngK01)
                If (rsADO.Open(cnADO, rcADO(1), vntSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)) Then
                    Try
                        If rsADO.MoveFirst(rcADO(1)) Then
                            Do Until rcADO(1).EOF
                                If rsADO.AddNew(rcADO(0)) Then
                                    ' Copying field by field by name needs every column of the
                                    ' source row to exist in the target recordset. Both are built
                                    ' with SQL_SELECT_FROM on the same table.
                                    For Each clmItm As Object In rcADO(1).Fields
                                        rcADO(0).Fields(clmItm.Name).Value = rcADO(1).Fields(clmItm.Name).Value
                                    Next
                                    ' Only tin000 differs from the source row. The new code is
                                    ' frm.intTool plus the Work_ID setting, not the intTool
                                    ' argument. For example, frm.intTool = 3 with Work_ID = 100
                                    ' stores 103.
                                    rcADO(0).Fields("tin000").Value = frm.intTool + My.Settings.Work_ID
                                    If rsADO.Update(rcADO(0)) Then
                                    Else
                                        Call Log(5, rsADO.Exception, EventLogEntryType.Warning)
                                        ' Cancelling discards the half-built new row before
                                        ' returning. Rows already added in earlier iterations stay
                                        ' in place.
                                        rsADO.CancelUpdate(rcADO(0))
                                        Return False
                                    End If
                                Else
                                    Call Log(6, rsADO.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                                rcADO(1).MoveNext()
                            Loop
                        End If
                    Catch ex As Exception
                        Call Log(7, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        rsADO.Close(rcADO(1))
                    End Try
                Else
                    Call Log(8, rsADO.Exception, EventLogEntryType.Warning)
                    Return False
                End If
            Catch ex As Exception
                Call Log(9, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                rsADO.Close(rcADO(0))
            End Try
        Else
            Call Log(10, rsADO.Exception, EventLogEntryType.Warning)
            Return False
        End If
        'DELETE
        With cmADO
            .CommandType = ADODB.CommandTypeEnum.adCmdText
            ' The delete uses the same tin000/int001 filter as the copy, so it removes exactly the
            ' source rows that were just duplicated. It is reached only if every copy succeeded.
            .CommandText = "DELETE FROM " & strSQLH0 & _
                    " WHERE tin000 = " & CStr(intTool) & " AND int001 = " & CStr(lngK01)
            If .Execute(cnADO) Then
            Else
                Call Log(11, .Exception, EventLogEntryType.Warning)
                Return False
            End If
        End With
        ' True means the subtree, its detail rows and this node's header rows were all processed
        ' without a logged failure.
        Return True
    End Function
    '***************************************************************
    '処理名：工程等の表示リストNoを更新する
    '
    '機能　：工程等の表示リストNo をレジストリに更新する
    '
    '返り値：True  ：正常
    '        False ：異常
    '
    '機能説明：工程等の表示リストNoを更新する
    '***************************************************************
    Public Function T000LstNo() As Boolean
        Dim i As Short
        Dim keyNameView As String = ""
        Dim valValue As String = ""
        '工程シンボルのデフォルト表示位置を設定する
        Try
            ' The 25 indexes map to four key groups. 0–9 give vch010–vch019, 10–14 give
            ' dat010–dat014, 15–19 give mon010–mon014, and 20–24 give tex010–tex014. For example,
            ' i = 15 gives "mon" & Format(10, "000") = "mon010".
            For i = 0 To 24
                Select Case i
                    Case 0 To 9
                        keyNameView = "vch" & VB6.Format(i + 10, "000")
                    Case 10 To 14
                        keyNameView = "dat" & VB6.Format(i, "000")
                    Case 15 To 19
                        keyNameView = "mon" & VB6.Format(i - 5, "000")
                    Case 20 To 24
                        keyNameView = "tex" & VB6.Format(i - 10, "000")
                End Select
                ' With Nothing as the default, a missing key and a missing value both come back as
                ' Nothing, so only absent entries are seeded.
                valValue = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\" & _
                                          GlobB.Manufacturer & "\" & My.Application.Info.ProductName & GlobB.System_Id & "\list", _
                                          keyNameView, _
                                          Nothing)
                ' An existing value, including "-", is never overwritten; defaults are written
                ' only where nothing is stored yet.
                If valValue Is Nothing Then
                    Select Case i
                        ' Indexes 0–4 and 10–12 get numeric defaults; every other index gets "-".
                        Case 0
                            valValue = "1"
                        Case 1
                            valValue = "2"
                        Case 2
                            valValue = "3"
                        Case 3
                            valValue = "10"
                        Case 4
                            valValue = "18"
                        Case 10
                            valValue = "2"
                        Case 11
                            valValue = "3"
                        Case 12
                            valValue = "1"
                        Case Else
                            valValue = "-"
                    End Select
                    ' SetValue creates the list key if it does not exist yet. Writing under
                    ' HKEY_LOCAL_MACHINE can throw without the needed rights, and that ends the
                    ' loop in the Catch.
                    My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\" & _
                                          GlobB.Manufacturer & "\" & My.Application.Info.ProductName & GlobB.System_Id & "\list", _
                                          keyNameView, _
                                          valValue)
                End If
            Next i
        Catch ex As Exception
            ' Entries written before the exception stay in the registry; the caller only sees
            ' False.
            Call Log(1, ex.Message, EventLogEntryType.Error)
            Return False
        End Try
        Return True
    End Function
    '***************************************************************
    '機能説明：プログレスバーのコントロール
    '
    '備　考：ステータスバーにプログレスバーを表示する機能
    '引　数：frm
    '    intM = -1: ステータスバーを初期化する
    '         =  0: Statusbarの Panel(panel1の時)にプログレスバーを表示する
    '         =  1: Statusbarの Panel(panel1の時)のプログレスバーを非表示にする
    '         =  2: Statusbar の Panel(panel1の時)にメッセージを表示する
    '         =  3: Statusbar の Panel(panel1の時)にプログレスバーのMax値を設定する
    '         =  4: Statusbar の Panel(panel1の時)にプログレスバーの進行を１デフォルト分の表示を行う
    '         =  5: Statusbar の Panel(panel1の時)にプログレスバーの表示を+1する 最終の場合は開始値に戻る
    '         =  6: Statusbar の Panel(panel1の時)にプログレスバーを開始位置に戻す
    '    lngM     : 最大値
    '    curC     : 変化量
    ''' <summary>
    ''' プログレスバーの制御
    ''' </summary>
    ''' <param name="frm">イメージ</param>
    ''' <param name="intM">I  :処理モード
    '''                       intM = -1: ステータスバーを初期化する
    '''                       intM =  0: Statusbarの Panel(panel1の時)にプログレスバーを表示する
    '''                       intM =  1: Statusbarの Panel(panel1の時)のプログレスバーを非表示にする
    '''                       intM =  2: Statusbar の Panel(panel1の時)にメッセージを表示する
    '''                       intM =  3: Statusbar の Panel(panel1の時)にプログレスバーのMax値を設定する
    '''                       intM =  4: Statusbar の Panel(panel1の時)にプログレスバーの進行を１デフォルト分の表示を行う
    '''                       intM =  5: Statusbar の Panel(panel1の時)にプログレスバーの表示を+1する 最終の場合は開始値に戻る
    '''                       intM =  6: Statusbar の Panel(panel1の時)にプログレスバーを開始位置に戻す
    ''' </param>
    ''' <param name="lngM">I  :プログレスバーMaxの表示(intM=-1 or 3))</param>
    ''' <param name="strC">I  :プログレスバーに表示するメッセージ(intM=-1 or 2)</param>
    Public Sub T000PBar(ByRef frm As T000F, ByRef intM As Short, Optional ByRef lngM As Integer = 0, Optional ByRef strC As String = "")
        ' Each call performs one mode on the form's single progress bar. A mode value outside -1
        ' to 6 does nothing.
        With frm.ToolStripProgressBar1
            Select Case intM
                Case -1
                    frm._StatusBar_Panel1.Text = strC
                    frm.ToolStripStatusLabel1.Visible = False
                    .Visible = True
                    ' The wait cursor is set only if the cursor is still the default, so a cursor
                    ' set elsewhere is left alone. Mode 1 always restores the default.
                    If Cursor.Current = Cursors.Default Then Cursor.Current = Cursors.WaitCursor
                    .Value = 0
                    ' Mode -1 changes Maximum only when lngM is strictly above Minimum, so calling
                    ' it with the default 0 keeps the previous maximum.
                    If lngM > .Minimum Then .Maximum = lngM
                Case 0
                    frm.ToolStripStatusLabel1.Visible = False
                    .Visible = True
                    If Cursor.Current = Cursors.Default Then Cursor.Current = Cursors.WaitCursor
                    .Value = 0
                Case 1
                    frm._StatusBar_Panel1.Text = ""
                    Cursor.Current = Cursors.Default
                    .Visible = False
                    frm.ToolStripStatusLabel1.Visible = True
                    .Value = 0
                Case 2
                    frm._StatusBar_Panel1.Text = strC
                Case 3
                    ' Unlike mode -1, mode 3 also accepts lngM equal to Minimum.
                    If lngM >= .Minimum Then .Maximum = lngM
                Case 4
                    ' Mode 4 stops at Maximum and stays there; mode 5 below wraps instead.
                    If .Value < .Maximum Then .Value = .Value + 1
                Case 5
                    ' With Maximum = 3, repeated mode-5 calls give 1, 2, 3, 0, 1, and so on, so
                    ' the bar cycles for work of unknown length.
                    If .Value >= .Maximum Then
                        '最後に達した場合
                        .Value = 0
                        '最初の値に戻す
                    Else
                        .Value = .Value + 1
                    End If
                Case 6
                    .Value = 0
            End Select
        End With
    End Sub
End Module
