' Deletes grid rows from the spreadsheets of form E310F or E410F, along with the database records
' behind them. E300Del branches on the form name and on whether intInd is even or odd. For each
' affected row it reads the key in column 4 and passes it to E300DelOle, which issues a DELETE
' against a table whose number is derived from the grid column's table number. For the even grid
' of E410F it first selects the row's child records from table t_(lngTbl+1), clears each child's
' entries through E300DelOle with intInd + 1, and then deletes those child records. In extended
' selection mode E300SelDesc orders the selected ranges before anything is removed, and the sheet
' rows are removed only after their database work is done.
Imports ADODB
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports Microsoft.VisualBasic.Compatibility
Imports g2.ADODB_Processing

Partial Module E300B
    ''' <summary>
    ''' Returns False only in the E410F even-grid path: when the child SELECT cannot be opened, when
    ''' reading it throws, or when the child DELETE fails. Every other path returns True, including
    ''' an unknown form name, the odd grid of E310F, and a grid whose add flag is off. An early
    ''' False leaves any ranges handled before it already deleted from the database and removed from
    ''' the sheet.
    ''' </summary>
    Public Function E300Del(ByRef frm As Object, _
                            ByRef intInd As Integer) _
                        As Boolean

        'ＤＢ処理
        Dim adocmd As New ADODB_Processing.Command
        Dim adoRs As New ADODB_Processing.Recordset
        ' The E410F branches open and close their record set through slot 4 of this array.
        Dim adoRss(5) As ADODB.Recordset

        '汎用関数
        Dim typColumn As New GridColumn_Parameter       'スプレットシートカラム

        'ワーク
        Dim Spd As FpSpread                 'スプレットシート
        Dim rng As CellRange                'スプレットシート範囲
        Dim Ret As Integer                  '処理結果
        Dim Inx As Integer                  '増分値
        Dim intCol As Integer               '列INDEX
        Dim intRow As Integer               '行INDEX
        Dim intWrk As Integer               'ワーク
        Dim strSQL As String                'ＳＱＬ文
        Dim strTbl As String                'テーブル名
        Dim strPrs() As String              'パラメータ配列
        Dim strWhr As String                'WHERE文
        Dim Sw As Boolean                   '実行スイッチ
        Dim lngCount As Integer             '件数
        Dim c_e_row() As Integer            '配置行
        Dim strCol As String                '列記号
        Dim intTplRow As Integer            '印刷開始行
        Dim intTpl As Integer               'テンプレート情報INDEX
        Dim int002 As Integer              '工程識別

        ' frm is late bound, so every member used below (FpSpread1, FpSpread2, the
        ' t_00xx_AddUnboundRows flags, intTool, lngUID, Frm) is resolved at run time and must
        ' exist on the form that is passed in. A name other than E310F or E410F falls through to
        ' Return True without touching anything.
        Select Case frm.Name

            Case "E310F"

                ' Parity chooses the grid: even values act on FpSpread1 and odd values on
                ' FpSpread2. A negative intInd gives -1 from Mod and so matches neither case.
                Select Case intInd Mod 2

                    Case 0

                        '追加行が存在する場合
                        If frm.t_0040_AddUnboundRows = True Then

                            ' This is reached only when the form's add flag is True; otherwise the
                            ' user gets the message box below and the function still returns True.
                            Spd = frm.FpSpread1

                            ' Ret is the row used when only the active row is deleted, and intCol
                            ' selects which column's parameters GridArray_Get loads into
                            ' typColumn.
                            Ret = Spd.Sheets(0).ActiveRowIndex
                            intCol = Spd.Sheets(0).ActiveColumnIndex

                            Call frm.Frm.GridArray_Get(intInd, _
                                                       intCol, _
                                                       typColumn)

                            ' Extended selection can hold several ranges, so each one is handled
                            ' in turn. In any other mode, only the active row is deleted.
                            If Spd.Sheets(0).OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect Then

                                ' Ranges are visited from the highest starting row down. Removing
                                ' a range therefore never shifts the row numbers of a range still
                                ' waiting to be removed.
                                For Each rng In E300SelDesc(Spd.Sheets(0).GetSelections())

                                    For intRow = 0 To rng.RowCount - 1

                                        ' Rows at or past RowCount are skipped, so only rows that
                                        ' exist in the sheet have their key read and their records
                                        ' deleted.
                                        If rng.Row + intRow < Spd.Sheets(0).RowCount Then

                                            ' Column 4 holds the key that E300DelOle matches
                                            ' against int002. GetValue returns Object, and VB
                                            ' converts it implicitly: an empty cell gives 0 and a
                                            ' non-numeric value throws.
                                            int002 = Spd.Sheets(0).GetValue(rng.Row + intRow, 4)

                                            ' The sheet rows below are removed whatever E300DelOle
                                            ' returns.
                                            If E300DelOle(frm, intInd, int002) Then
                                            End If

                                        End If

                                    Next

                                    ' The whole range is removed in one call, after every row in
                                    ' it has had its records deleted.
                                    Spd.Sheets(0).RemoveRows(rng.Row, rng.RowCount)

                                Next

                            Else

                                ' This guards against an active row index at or beyond RowCount,
                                ' for example on a sheet with no rows, in which case nothing is
                                ' deleted.
                                If Ret < Spd.Sheets(0).RowCount Then

                                    int002 = Spd.Sheets(0).GetValue(Ret, 4)

                                    If E300DelOle(frm, intInd, int002) Then
                                    End If

                                    Spd.Sheets(0).RemoveRows(Ret, 1)

                                End If

                            End If

                        Else

                            ' The message uses the form's caption. The function still returns True
                            ' afterwards.
                            MessageBox.Show(frm.text & "　は行削除できません。", _
                                            "確認", _
                                            MessageBoxButtons.OK, _
                                            MessageBoxIcon.Information)

                        End If

                    ' For E310F an odd intInd does nothing and ends with True.
                    Case 1

                End Select

            ' E410F has two grids: even intInd uses FpSpread1 guarded by t_0050_AddUnboundRows,
            ' and odd intInd uses FpSpread2 guarded by t_0051_AddUnboundRows.
            Case "E410F"

                Select Case intInd Mod 2

                    Case 0

                        '追加行が存在する場合
                        If frm.t_0050_AddUnboundRows = True Then

                            Spd = frm.FpSpread1

                            Ret = Spd.Sheets(0).ActiveRowIndex
                            intCol = Spd.Sheets(0).ActiveColumnIndex

                            ' typColumn comes from the active column. Its lngTbl, bytKub and
                            ' lngRec fields build the child SELECT and DELETE below, so the active
                            ' column decides which child table is searched.
                            Call frm.Frm.GridArray_Get(intInd, _
                                                       intCol, _
                                                       typColumn)

                            If Spd.Sheets(0).OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect Then

                                For Each rng In E300SelDesc(Spd.Sheets(0).GetSelections())

                                    For intRow = 0 To rng.RowCount - 1

                                        If rng.Row + intRow < Spd.Sheets(0).RowCount Then

                                            int002 = Spd.Sheets(0).GetValue(rng.Row + intRow, 4)

                                            '印刷情報
                                            strPrs = New String() {ModuB.SQL_SELECT_FROM("t_" & VB6.Format(typColumn.lngTbl + 1, "0000")), _
                                                                   " WHERE tin000 = ", _
                                                                   frm.intTool + 20, _
                                                                   " AND int000 = ", _
                                                                   frm.lngUID, _
                                                                   " AND tin001 = ", _
                                                                   typColumn.bytKub, _
                                                                   " AND int001 = ", _
                                                                   typColumn.lngRec, _
                                                                   " AND int003 = ", _
                                                                   int002.ToString, _
                                                                   " ORDER BY int002"}
                                            ' The child table number is lngTbl + 1 padded to four
                                            ' digits, so lngTbl 50 gives t_0051. The filter uses
                                            ' tin000 = intTool + 20, so intTool 3 gives 23.
                                            ' Matching rows must also have the same UID, bytKub
                                            ' and lngRec and an int003 equal to this row's key.
                                            ' All values are joined into the SQL text directly,
                                            ' with ORDER BY int002 giving an ascending order.
                                            strSQL = String.Concat(strPrs)

                                            ' If the record set cannot be opened, the function
                                            ' returns False at once. This row is not removed, and
                                            ' neither its own entry nor those of later rows is
                                            ' deleted.
                                            If adoRs.Open(My.Settings.ADODB_ConnectionClass, _
                                                          adoRss(4), _
                                                          strSQL) = True Then

                                                Try

                                                    ' When MoveFirst reports False the loop is skipped,
                                                    ' but the DELETE further down still runs.
                                                    If adoRs.MoveFirst(adoRss(4)) = True Then

                                                        'レコードが無くなるまで
                                                        Do Until adoRss(4).EOF

                                                            ' Each child's int002 is passed with intInd + 1, so
                                                            ' E300DelOle loads the column parameters of the odd
                                                            ' grid, not the even one.
                                                            intWrk = adoRss(4).Fields("int002").Value

                                                            If E300DelOle(frm, _
                                                                          intInd + 1, _
                                                                          intWrk) Then
                                                            End If

                                                            ' Without MoveNext the loop would never reach EOF.
                                                            adoRss(4).MoveNext()

                                                        Loop

                                                    End If

                                                Catch ex As Exception

                                                    ' Any exception while walking the records is logged
                                                    ' and ends the whole deletion with False. The
                                                    ' Finally block still closes the record set before
                                                    ' the return takes effect.
                                                    Call Log(1, ex.Message, EventLogEntryType.Error)
                                                    Return False

                                                Finally

                                                    ' Closing here lets the same slot be reopened for
                                                    ' the next row.
                                                    adoRs.Close(adoRss(4))

                                                End Try

                                            Else

                                                Return False

                                            End If

                                            'SQL文作成
                                            strPrs = New String() {"DELETE FROM t_", _
                                                                   VB6.Format(typColumn.lngTbl + 1, "0000"), _
                                                                   " WHERE tin000 = ", _
                                                                   frm.intTool + 20, _
                                                                  " AND int000 = ", _
                                                                   frm.lngUID, _
                                                                   " AND tin001 = ", _
                                                                   typColumn.bytKub, _
                                                                   " AND int001 = ", _
                                                                   typColumn.lngRec, _
                                                                   " AND int003 = ", _
                                                                   int002.ToString}
                                            ' The DELETE reuses the SELECT's table and WHERE
                                            ' clause without ORDER BY, so it removes exactly the
                                            ' child records whose entries were cleared above.
                                            strSQL = String.Concat(strPrs)

                                            'コマンドオブジェクトへ
                                            adocmd.CommandType = CommandTypeEnum.adCmdText
                                            ' The text command runs on the configured connection.
                                            ' If it fails, the exception text is logged as a
                                            ' warning and False is returned, so the parent's own
                                            ' entry and its sheet rows stay in place.
                                            adocmd.CommandText = strSQL

                                            '実行
                                            If adocmd.Execute(My.Settings.ADODB_ConnectionClass, _
                                                              , _
                                                              0) = True Then

                                            Else

                                                Call Log(1, _
                                                         adocmd.Exception, _
                                                         EventLogEntryType.Warning)
                                                Return False

                                            End If

                                            ' The parent row's own entry is deleted last, with the
                                            ' original intInd, after its children are gone.
                                            If E300DelOle(frm, intInd, int002) Then
                                            End If

                                        End If

                                    Next

                                    ' As in E310F, the range is removed only after each row in it
                                    ' has been processed.
                                    Spd.Sheets(0).RemoveRows(rng.Row, rng.RowCount)

                                Next

                            Else

                                ' In single-row mode the same sequence applies to the active row:
                                ' select the children, clear their entries, delete the children,
                                ' delete the parent entry, then remove the row.
                                If Ret < Spd.Sheets(0).RowCount Then

                                    int002 = Spd.Sheets(0).GetValue(Ret, 4)

                                    '印刷情報
                                    strPrs = New String() {ModuB.SQL_SELECT_FROM("t_" & VB6.Format(typColumn.lngTbl + 1, "0000")), _
                                                           " WHERE tin000 = ", _
                                                            frm.intTool + 20, _
                                                           " AND int000 = ", _
                                                           frm.lngUID, _
                                                           " AND tin001 = ", _
                                                           typColumn.bytKub, _
                                                           " AND int001 = ", _
                                                           typColumn.lngRec, _
                                                           " AND int003 = ", _
                                                           int002.ToString, _
                                                           " ORDER BY int002"}
                                    strSQL = String.Concat(strPrs)

                                    If adoRs.Open(My.Settings.ADODB_ConnectionClass, _
                                                  adoRss(4), _
                                                  strSQL) = True Then

                                        Try

                                            If adoRs.MoveFirst(adoRss(4)) = True Then

                                                'レコードが無くなるまで
                                                Do Until adoRss(4).EOF

                                                    intWrk = adoRss(4).Fields("int002").Value

                                                    If E300DelOle(frm, _
                                                                  intInd + 1, _
                                                                  intWrk) Then
                                                    End If

                                                    adoRss(4).MoveNext()

                                                Loop

                                            End If

                                        Catch ex As Exception

                                            Call Log(1, ex.Message, EventLogEntryType.Error)
                                            Return False

                                        Finally

                                            adoRs.Close(adoRss(4))

                                        End Try

                                    Else

                                        Return False

                                    End If

                                    'SQL文作成
                                    strPrs = New String() {"DELETE FROM t_", _
                                                           VB6.Format(typColumn.lngTbl + 1, "0000"), _
                                                           " WHERE tin000 = ", _
                                                           frm.intTool + 20, _
                                                          " AND int000 = ", _
                                                           frm.lngUID, _
                                                           " AND tin001 = ", _
                                                           typColumn.bytKub, _
                                                           " AND int001 = ", _
                                                           typColumn.lngRec, _
                                                           " AND int003 = ", _
                                                           int002.ToString}
                                    strSQL = String.Concat(strPrs)

                                    'コマンドオブジェクトへ
                                    adocmd.CommandType = CommandTypeEnum.adCmdText
                                    adocmd.CommandText = strSQL

                                    '実行
                                    If adocmd.Execute(My.Settings.ADODB_ConnectionClass, _
                                                      , _
                                                      0) = True Then

                                    Else

                                        ' A failure here is logged as a warning and ends the
                                        ' deletion before the parent entry or the sheet row is
                                        ' touched.
                                        Call Log(2, _
                                                 adocmd.Exception, _
                                                 EventLogEntryType.Warning)
                                        Return False

                                    End If

                                    If E300DelOle(frm, intInd, int002) Then
                                    End If

                                    ' The row is removed only after all its database deletes have
                                    ' succeeded.
                                    Spd.Sheets(0).RemoveRows(Spd.Sheets(0).ActiveRowIndex, 1)

                                End If

                            End If

                        Else

                            MessageBox.Show(frm.text & "　は行削除できません。", _
                                            "確認", _
                                            MessageBoxButtons.OK, _
                                            MessageBoxIcon.Information)

                        End If

                    ' The odd grid of E410F has no child lookup. Each row's key goes straight to
                    ' E300DelOle, exactly as in E310F.
                    Case 1

                        '追加行が存在する場合
                        If frm.t_0051_AddUnboundRows = True Then

                            ' FpSpread2 belongs to the odd grid, so GridArray_Get below is called
                            ' with the odd intInd.
                            Spd = frm.FpSpread2

                            Ret = Spd.Sheets(0).ActiveRowIndex
                            intCol = Spd.Sheets(0).ActiveColumnIndex

                            Call frm.Frm.GridArray_Get(intInd, _
                                                       intCol, _
                                                       typColumn)

                            If Spd.Sheets(0).OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect Then

                                For Each rng In E300SelDesc(Spd.Sheets(0).GetSelections())

                                    For intRow = 0 To rng.RowCount - 1

                                        If rng.Row + intRow < Spd.Sheets(0).RowCount Then

                                            int002 = Spd.Sheets(0).GetValue(rng.Row + intRow, 4)

                                            If E300DelOle(frm, intInd, int002) Then
                                            End If

                                        End If

                                    Next

                                    Spd.Sheets(0).RemoveRows(rng.Row, rng.RowCount)

                                Next

                            Else

                                If Ret < Spd.Sheets(0).RowCount Then

                                    int002 = Spd.Sheets(0).GetValue(Ret, 4)

                                    If E300DelOle(frm, intInd, int002) Then
                                    End If

                                    Spd.Sheets(0).RemoveRows(Ret, 1)

                                End If

                            End If

                        Else

                            MessageBox.Show(frm.text & "　は行削除できません。", _
                                            "確認", _
                                            MessageBoxButtons.OK, _
                                            MessageBoxIcon.Information)

                        End If

                End Select

        End Select

        Return True

    End Function

    ''' <summary>
    ''' When OLE_Set returns False, nothing is deleted and True is returned. False comes back only
    ''' when the DELETE command fails. The key is matched against int002, whereas E300Del matches
    ''' its child records through int003.
    ''' </summary>
    Public Function E300DelOle(ByRef frm As Object, _
                               ByRef intInd As Short, _
                               ByRef lng002 As Integer) _
                           As Boolean

        'ＤＢ処理
        Dim adocmd As New ADODB_Processing.Command

        '汎用関数
        Dim typColumn As New GridColumn_Parameter       'スプレットシートカラム

        'ワーク
        Dim strSQL As String                'ＳＱＬ文
        ' GridArray_Get is called with column 0, so the parameters used here come from the grid's
        ' first column, whatever column is active.
        Dim strPrs() As String              'パラメータ配列

        'Ole作成
        If OLE_Set(frm.frm, _
                   intInd, _
                   frm) Then

            '汎用関数読込
            Call frm.Frm.GridArray_Get(intInd, _
                                       0, _
                                       typColumn)

            'SQL文作成
            strPrs = New String() {"DELETE FROM t_", _
                                   VB6.Format((typColumn.lngTbl \ 10) * 10 + 5, "0000"), _
                                   " WHERE tin000 = ", _
                                   frm.intTool + 20, _
                                   " AND int000 = ", _
                                   frm.lngUID, _
                                   " AND tin001 = ", _
                                   typColumn.bytKub, _
                                   " AND int001 = ", _
                                   typColumn.lngRec, _
                                   " AND int002 = ", _
                                   lng002.ToString}
            ' The document table number is the column's table rounded down to its tens plus 5. For
            ' example, lngTbl 41 gives (41 \ 10) * 10 + 5 = 45, so the rows go from t_0045.
            strSQL = String.Concat(strPrs)

            'コマンドオブジェクトへ
            adocmd.CommandType = CommandTypeEnum.adCmdText
            ' The WHERE clause has the same UID, tin000 and bytKub/lngRec filters as the deletes
            ' in E300Del, narrowed to one int002 value. If no rows match, the statement deletes
            ' nothing and still succeeds.
            adocmd.CommandText = strSQL

            '実行
            If adocmd.Execute(My.Settings.ADODB_ConnectionClass, _
                              , _
                              0) = True Then

            Else

                ' The failure is logged as a warning with the command's exception text, and False
                ' is returned to the caller.
                Call Log(1, _
                         adocmd.Exception, _
                         EventLogEntryType.Warning)
                Return False

            End If

        End If

        ' This is reached both after a successful delete and when OLE_Set refused.
        Return True

    End Function

    ''' <summary>
    ''' Returns the selected ranges sorted in place from the highest row index down, so removing
    ''' one range leaves the rows of the ranges still to come where they were.
    ''' </summary>
    Private Function E300SelDesc(ByVal rngs() As CellRange) As CellRange()

        ' The comparer puts b before a, which gives descending order: ranges starting at rows 2,
        ' 10 and 5 come back as 10, 5, 2. Array.Sort is not stable, so ranges that start on the
        ' same row may come back in any order.
        Array.Sort(rngs, Function(a As CellRange, b As CellRange) b.Row.CompareTo(a.Row))
        Return rngs

    End Function

End Module
