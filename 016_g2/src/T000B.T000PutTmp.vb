' Copies a set of document-setting rows from the tables t_1010 to t_1013 into the tables t_0010 to
' t_0013, or discards them, after asking the user to choose. The pair byt000 and lng001 selects
' the target rows, matched on tin000 and int001 with int000 fixed at 0. The same pair selects the
' source rows through the derived key int010, which the source tables hold in int000. On Yes each
' target table is cleared for that pair and refilled from its source table, in the order t_0010,
' t_0011, t_0012, t_0013, and only then are the source rows deleted; on No the source rows are
' deleted without copying, and on Cancel nothing is touched. Each step goes through the
' ADODB_Processing wrappers, which signal failure by returning something other than True, and the
' first failing step logs a numbered entry through GlobB.Log and returns False.
Imports Microsoft.VisualBasic.Compatibility

Partial Module T000B
    ''' <summary>
    ''' Returns False as soon as any step fails, and True otherwise, which includes Cancel and
    ''' values of byt000 or lng001 outside the cases listed below. frm is passed only to T000PBar,
    ''' and the two numeric arguments are read but never reassigned.
    ''' </summary>
    Public Function T000PutTmp( _
        ByRef frm As T000F, _
        ByRef byt000 As Byte, _
        ByRef lng001 As Integer _
    ) As Boolean
        ' One command object is reused for every DELETE below; its CommandType and CommandText are
        ' set again before each Execute.
        Dim cmmADO As New ADODB_Processing.Command
        ' rtnADO opens, edits and closes both recordsets, and its Exception value is what gets
        ' logged when one of its calls does not return True.
        Dim rtnADO As New ADODB_Processing.Recordset
        ' Loop counter from 1010 to 1013, formatted into the names of the source tables.
        Dim int011 As Short
        Dim int010 As Integer
        ' In every step rstBuf(0) is the target table that receives AddNew, and rstBuf(1) holds
        ' the filtered source rows; each pair is opened and closed within its own step.
        Dim rstBuf(1) As ADODB.Recordset
        Dim strSQL As String
        ' Starts empty, so an unmatched byt000 or lng001 still gives a blank but usable label for
        ' the prompt and the T000PBar text.
        Dim strBuf As String = ""

        '=====｛確認箇所を記録する（新規登録・更新）｝=====
        Select Case byt000
            ' For byt000 0 or 1, the label depends on lng001 being 1 or 2; any other value leaves
            ' strBuf empty, but the rest of the function still runs with the derived key.
            Case 0          '"入札書類の基本入力"
                Select Case lng001
                    Case 1          '"入札書類パターンのテンプレート"
                        strBuf = "入札書類の基本入力"
                    Case 2          '"入札パターンのテンプレート絞り込み選択"
                        strBuf = "入札パターンのテンプレート絞り込み選択"
                End Select
            Case 1          '"工事書類の基本入力"
                Select Case lng001
                    Case 1          '"発注者書類パターンのテンプレート"
                        strBuf = "工事書類の基本入力"
                    Case 2          '"発注者書類パターンのテンプレート絞り込み選択"
                        strBuf = "発注者書類パターンのテンプレート絞り込み選択"
                End Select
        End Select
        ' Derives the source key: byt000 0 with lng001 1 gives (0+1)*10+1 = 11, and byt000 1 with
        ' lng001 2 gives (1+1)*10+2 = 22. The literal 1 widens the Byte to Integer, so the sum is
        ' not limited to Byte range. Pairs map to distinct keys only while lng001 stays between 0
        ' and 9; byt000 0 with lng001 11 would give 21, the same as byt000 1 with lng001 1.
        int010 = ((byt000 + 1) * 10 + lng001) '11～, 21～
        Beep()
        ' The prompt says Yes overwrites the settings and No deletes the maintenance data. The
        ' answer is stored in My.Settings.Q000F_Action and read straight back by the Select below,
        ' which compares it with MsgBoxResult constants that share the numbers given in the case
        ' comments.
        My.Settings.Q000F_Action = MessageBox.Show(strBuf & "項目の設定を上書き更新します。いいえの場合保守データは削除されます。", "確認", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        ' A result other than the three cases below falls through to the final Return True.
        Select Case My.Settings.Q000F_Action
            ' Cancel does no database work and still returns True, so the return value alone does
            ' not distinguish it from a completed run.
            Case MsgBoxResult.Cancel        '2 '"キャンセル"の場合
            Case MsgBoxResult.Yes           '6 '"はい"の場合
                ' The -1 call is given a count of 6, which matches the six calls with first
                ' argument 4 in this branch: one before each of the five steps and one in the
                ' Finally. Change the count if steps are added or removed.
                T000PBar(frm, -1, 6, strBuf & "項目設定 書出中")

                T000PBar(frm, 4, 0, "")
                ' This outer Try catches anything thrown outside the inner Try blocks, such as
                ' from the DELETE commands. Its Finally runs on every Return, including the early
                ' ones.
                Try
                    '----------------------------------------------------------
                    ' 既存レコード削除（t_0010）
                    '----------------------------------------------------------
                    cmmADO.CommandType = 1
                    ' Clears the target rows for this byt000/lng001 pair before refilling, so
                    ' running again replaces rows instead of adding a second set. Only numeric
                    ' values are concatenated into this SQL.
                    cmmADO.CommandText = "DELETE FROM t_0010 " & _
                        "WHERE tin000 = " & byt000.ToString & _
                        " AND int000 = 0 AND int001 = " & lng001.ToString
                    '-----------------------------------
                    '取得できない場合は、エラーが返される
                    If cmmADO.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0L, Nothing, -1) = True Then
                    Else
                        '=====｛エラー情報を記録する｝=====
                        Call GlobB.Log(1, cmmADO.Exception, EventLogEntryType.Warning)
                        ' A failed delete returns before any recordset is opened, and before the
                        ' source rows are removed at the end.
                        Return False
                    End If
                    ' The whole t_0010 table is opened only as the target for AddNew; its existing
                    ' rows are not read.
                    strSQL = ModuB.SQL_SELECT_FROM("t_0010")
                    ' Targets are opened with the arguments 2 and 3, and sources with 0 and 1;
                    ' keep the same pattern when adding a step.
                    If rtnADO.Open(My.Settings.ADODB_ConnectionClass, rstBuf(0), strSQL, 2, 3, -1) = True Then
                        '-------------------------------------------------
                        Try
                            ' The t_1010 source is filtered on int001 = 1 as well as on the key,
                            ' unlike the three later sources, which match on tin000 and int000
                            ' alone.
                            strSQL = ModuB.SQL_SELECT_FROM("t_1010") & _
                                " WHERE tin000 = 0" & _
                                " AND int000 = " & int010.ToString & _
                                " AND int001 = 1"
                            If rtnADO.Open(My.Settings.ADODB_ConnectionClass, rstBuf(1), strSQL, 0, 1, -1) = True Then
                                '-------------------------------------------------
                                Try
                                    ' Only the first matching source row is copied into t_0010. An
                                    ' empty source, with BOF and EOF both True, adds nothing and
                                    ' still counts as success.
                                    If rstBuf(1).BOF = False And rstBuf(1).EOF = False Then
                                        If rtnADO.AddNew(rstBuf(0)) = True Then
                                            ' Each field comes from the argument pair, is fixed at
                                            ' 0 or an empty string, or is copied from the source
                                            ' row; int010 receives the derived key, for example 12
                                            ' for byt000 0 and lng001 2.
                                            rstBuf(0).Fields("tin000").Value = byt000                   ':入発区分{0:入札,1:発注}
                                            rstBuf(0).Fields("int000").Value = 0                        ':書類種類
                                            rstBuf(0).Fields("int001").Value = lng001                   ':単体書類orパターン{0:単体,1:パターン}
                                            rstBuf(0).Fields("sin000").Value = rstBuf(1).Fields("sin000").Value                 ':書類id
                                            rstBuf(0).Fields("sin001").Value = rstBuf(1).Fields("sin000").Value                 ':テンプレートid
                                            rstBuf(0).Fields("sin002").Value = 0                        ':Docuworksフォーム更新プログラムid
                                            rstBuf(0).Fields("sin003").Value = 0                        ':docuworksアプリケーション保存id
                                            rstBuf(0).Fields("sin010").Value = 0                        ':２次元コード作成プログラムid
                                            rstBuf(0).Fields("tin010").Value = 0                        ':原本{0:制約なし,1:Original,2:Copy,3:Scan}
                                            rstBuf(0).Fields("int010").Value = int010                   ':出力範囲{11～30,31～50}
                                            rstBuf(0).Fields("int011").Value = 0                        ':{0:先頭ページのみ,1:全ページ,2:繰り返し項目}
                                            rstBuf(0).Fields("vch010").Value = rstBuf(1).Fields("vch010").Value                 ':フォーム名
                                            rstBuf(0).Fields("vch011").Value = rstBuf(1).Fields("vch011").Value                 ':説明
                                            rstBuf(0).Fields("tex010").Value = rstBuf(1).Fields("tex010").Value                 ':保証事項
                                            ' dat010 is copied unchanged from the source row, not
                                            ' set to the time of this copy.
                                            rstBuf(0).Fields("dat010").Value = rstBuf(1).Fields("dat010").Value                 ':最終更新日
                                            rstBuf(0).Fields("sin020").Value = 0                        ':Form作成/更新したユーザーind
                                            rstBuf(0).Fields("sin021").Value = 0                        ':チェックアウトしているユーザー
                                            rstBuf(0).Fields("sin022").Value = 0                        ':操作を許可するユーザーインデックス
                                            rstBuf(0).Fields("vch021").Value = ""                       ':コメント
                                            ' A failed Update logs its own number, cancels the
                                            ' pending row and returns; the Finally blocks then
                                            ' close both recordsets.
                                            If rtnADO.Update(rstBuf(0)) = True Then
                                            Else
                                                '=====｛エラー情報を記録する｝=====
                                                Call GlobB.Log(2, rtnADO.Exception, EventLogEntryType.Warning)
                                                ' CancelUpdate runs before the Return, so the
                                                ' pending new row is dropped ahead of the Close
                                                ' calls in the Finally blocks.
                                                rtnADO.CancelUpdate(rstBuf(0))
                                                Return False
                                            End If
                                        Else
                                            '=====｛エラー情報を記録する｝=====
                                            Call GlobB.Log(3, rtnADO.Exception, EventLogEntryType.Warning)
                                            Return False
                                        End If
                                    End If
                                Catch ex As Exception
                                    '=====｛エラー情報を記録する｝=====
                                    Call GlobB.Log(4, ex.Message, EventLogEntryType.Error)
                                    ' Thrown exceptions are logged at Error level with their
                                    ' message, while wrapper calls that do not return True are
                                    ' logged at Warning level with the wrapper's Exception value.
                                    Return False
                                Finally
                                    ' Runs on every exit from the inner Try, including each Return
                                    ' False, so the source recordset is always closed before the
                                    ' outer Finally closes the target.
                                    rtnADO.Close(rstBuf(1))
                                End Try                 'rtnADO.Open(rstBuf,...)
                            Else
                                '=====｛エラー情報を記録する｝=====
                                Call GlobB.Log(5, rtnADO.Exception, EventLogEntryType.Warning)
                                ' The outer Finally still closes the target recordset after this
                                ' Return.
                                Return False
                            End If                  'rtnADO.Open(...)
                        Catch ex As Exception
                            '=====｛エラー情報を記録する｝=====
                            Call GlobB.Log(6, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            rtnADO.Close(rstBuf(0))
                        End Try                 'rtnADO.Open(rstBuf,...)
                    Else
                        '=====｛エラー情報を記録する｝=====
                        Call GlobB.Log(7, rtnADO.Exception, EventLogEntryType.Warning)
                        ' Log numbers 1 to 32 are each used at exactly one place, so the number in
                        ' a log entry tells which step and which table the run stopped at.
                        Return False
                    End If                      'rtnADO.Open(...)

                    '----------------------------------------------------------
                    ' 既存レコード削除（t_0011）
                    '----------------------------------------------------------
                    T000PBar(frm, 4, 0, "")
                    ' Repeats the delete-then-copy sequence for t_0011, reusing the same command
                    ' object and the same recordset slots.
                    cmmADO.CommandType = 1
                    cmmADO.CommandText = "DELETE FROM t_0011 " & _
                        "WHERE tin000 = " & byt000.ToString & _
                        " AND int000 = 0 AND int001 = " & lng001.ToString
                    '-----------------------------------
                    '取得できない場合は、エラーが返される
                    If cmmADO.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0L, Nothing, -1) = True Then
                    Else
                        '=====｛エラー情報を記録する｝=====
                        Call GlobB.Log(8, cmmADO.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                    strSQL = ModuB.SQL_SELECT_FROM("t_0011")
                    If rtnADO.Open(My.Settings.ADODB_ConnectionClass, rstBuf(0), strSQL, 2, 3, -1) = True Then
                        '-------------------------------------------------
                        Try
                            ' The t_1011 source has no int001 filter, so the first row for the key
                            ' is taken whatever its int001 is.
                            strSQL = ModuB.SQL_SELECT_FROM("t_1011") & _
                                " WHERE tin000 = 0" & _
                                " AND int000 = " & int010.ToString
                            If rtnADO.Open(My.Settings.ADODB_ConnectionClass, rstBuf(1), strSQL, 0, 1, -1) = True Then
                                '-------------------------------------------------
                                Try
                                    ' As with t_0010, only the first matching source row is
                                    ' copied, and an empty source adds nothing without error.
                                    If rstBuf(1).BOF = False And rstBuf(1).EOF = False Then
                                        If rtnADO.AddNew(rstBuf(0)) = True Then
                                            rstBuf(0).Fields("tin000").Value = byt000               ':入発区分{0:入札,1:発注}
                                            rstBuf(0).Fields("int000").Value = 0                    ':書類種類
                                            rstBuf(0).Fields("int001").Value = lng001               ':単体書類orパターン{0:単体,1:パターン}
                                            ' sin010 is fixed at 0 and only ima010 is taken from
                                            ' the source; tin000, int000 and int001 come from the
                                            ' argument pair as before.
                                            rstBuf(0).Fields("sin010").Value = 0                    ':{0:未設定,}
                                            rstBuf(0).Fields("ima010").Value = rstBuf(1).Fields("ima010").Value           ':画像
                                            If rtnADO.Update(rstBuf(0)) = True Then
                                            Else
                                                '=====｛エラー情報を記録する｝=====
                                                Call GlobB.Log(9, rtnADO.Exception, EventLogEntryType.Warning)
                                                rtnADO.CancelUpdate(rstBuf(0))
                                                Return False
                                            End If
                                        Else
                                            '=====｛エラー情報を記録する｝=====
                                            Call GlobB.Log(10, rtnADO.Exception, EventLogEntryType.Warning)
                                            Return False
                                        End If
                                    End If
                                Catch ex As Exception
                                    '=====｛エラー情報を記録する｝=====
                                    Call GlobB.Log(11, ex.Message, EventLogEntryType.Error)
                                    Return False
                                Finally
                                    ' Closes the t_1011 source on every exit, including the Return
                                    ' False paths above.
                                    rtnADO.Close(rstBuf(1))
                                End Try                 'rtnADO.Open(rstBuf,...)
                            Else
                                '=====｛エラー情報を記録する｝=====
                                Call GlobB.Log(12, rtnADO.Exception, EventLogEntryType.Warning)
                                Return False
                            End If                  'rtnADO.Open(...)
                        Catch ex As Exception
                            '=====｛エラー情報を記録する｝=====
                            Call GlobB.Log(13, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            rtnADO.Close(rstBuf(0))
                        End Try                 'rtnADO.Open(rstBuf,...)
                    Else
                        '=====｛エラー情報を記録する｝=====
                        Call GlobB.Log(14, rtnADO.Exception, EventLogEntryType.Warning)
                        ' The t_0011 delete has already run when this open fails, and the later
                        ' steps, including the source deletion, are skipped.
                        Return False
                    End If                      'rtnADO.Open(...)

                    '----------------------------------------------------------
                    ' 既存レコード削除（t_0012）
                    '----------------------------------------------------------
                    T000PBar(frm, 4, 0, "")
                    cmmADO.CommandType = 1
                    ' t_0012 and t_0013 hold several rows per pair, so their steps copy every
                    ' matching source row, not just the first.
                    cmmADO.CommandText = "DELETE FROM t_0012 " & _
                        "WHERE tin000 = " & byt000.ToString & _
                        " AND int000 = 0 AND int001 = " & lng001.ToString
                    '-----------------------------------
                    '取得できない場合は、エラーが返される
                    If cmmADO.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0L, Nothing, -1) = True Then
                    Else
                        '=====｛エラー情報を記録する｝=====
                        Call GlobB.Log(15, cmmADO.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                    ' Opened as the target for every row the loop below adds; each AddNew is
                    ' followed by its own Update, so only one new row is pending at a time.
                    strSQL = ModuB.SQL_SELECT_FROM("t_0012")
                    If rtnADO.Open(My.Settings.ADODB_ConnectionClass, rstBuf(0), strSQL, 2, 3, -1) = True Then
                        '-------------------------------------------------
                        Try
                            strSQL = ModuB.SQL_SELECT_FROM("t_1012") & _
                                " WHERE tin000 = 0" & _
                                " AND int000 = " & int010.ToString
                            If rtnADO.Open(My.Settings.ADODB_ConnectionClass, rstBuf(1), strSQL, 0, 1, -1) = True Then
                                '-------------------------------------------------
                                Try
                                    ' If MoveFirst does not return True, nothing is copied and the
                                    ' step counts as success, just as an empty source does
                                    ' elsewhere.
                                    If rtnADO.MoveFirst(rstBuf(1)) = True Then
                                        ' Each pass adds and updates one target row and then
                                        ' advances. A failure on any row returns at once and skips
                                        ' the remaining rows and steps.
                                        Do While rstBuf(1).EOF = False
                                            If rtnADO.AddNew(rstBuf(0)) = True Then
                                                rstBuf(0).Fields("tin000").Value = byt000                       ':入発区分{0:入札,1:発注}
                                                rstBuf(0).Fields("int000").Value = 0                            ':書類種類
                                                rstBuf(0).Fields("int001").Value = lng001                       ':単体書類orパターン{0:単体,1:パターン}
                                                ' Column names shift between the tables here: target
                                                ' int002 takes source int001, and target sin000
                                                ' takes source sin010, which also fills target
                                                ' sin010.
                                                rstBuf(0).Fields("int002").Value = rstBuf(1).Fields("int001").Value                        ':書類区分
                                                rstBuf(0).Fields("int005").Value = rstBuf(1).Fields("int005").Value                        ':入力タイプ{01:一般入力,02:複数の組合せ入力}
                                                rstBuf(0).Fields("sin000").Value = rstBuf(1).Fields("sin010").Value              ':書類id
                                                rstBuf(0).Fields("tin010").Value = rstBuf(1).Fields("tin010").Value                        ':単一紐付け{0:制約なし,1:それ以外,2:指定なし}
                                                rstBuf(0).Fields("int010").Value = rstBuf(1).Fields("int010").Value                        ':出力判定_順序{0:発生順}
                                                rstBuf(0).Fields("int011").Value = rstBuf(1).Fields("int011").Value                        ':備考列数
                                                rstBuf(0).Fields("int012").Value = rstBuf(1).Fields("int012").Value                        ':{0:任意,1:必須}
                                                rstBuf(0).Fields("int013").Value = rstBuf(1).Fields("int013").Value                        ':出力禁止_繰り返し対象{0:無指定,1:個別項目入力欄}
                                                rstBuf(0).Fields("vch010").Value = rstBuf(1).Fields("vch010").Value                        ':項目名称
                                                rstBuf(0).Fields("sin010").Value = rstBuf(1).Fields("sin010").Value                        ':パターンid
                                                rstBuf(0).Fields("sin011").Value = rstBuf(1).Fields("sin011").Value                        ':存在するユーザーのサイン
                                                rstBuf(0).Fields("tin020").Value = rstBuf(1).Fields("tin020").Value                        ':出力判定{0:出力禁止,1:条件部テーブル}
                                                rstBuf(0).Fields("int020").Value = rstBuf(1).Fields("int020").Value                        ':備考項目グループid(int010)
                                                rstBuf(0).Fields("int021").Value = rstBuf(1).Fields("int021").Value                        ':備考項目id_列(int011)
                                                rstBuf(0).Fields("int022").Value = rstBuf(1).Fields("int022").Value
                                                rstBuf(0).Fields("int023").Value = rstBuf(1).Fields("int023").Value
                                                rstBuf(0).Fields("sin020").Value = rstBuf(1).Fields("sin020").Value                        ':備考項目id
                                                rstBuf(0).Fields("sin021").Value = rstBuf(1).Fields("sin021").Value                        ':最終保存元id
                                                rstBuf(0).Fields("vch022").Value = rstBuf(1).Fields("vch022").Value                        ':付帯情報(1行入力)
                                                rstBuf(0).Fields("sin023").Value = rstBuf(1).Fields("sin023").Value                        ':既存項目id
                                                If rtnADO.Update(rstBuf(0)) = True Then
                                                Else
                                                    '=====｛エラー情報を記録する｝=====
                                                    Call GlobB.Log(16, rtnADO.Exception, EventLogEntryType.Warning)
                                                    rtnADO.CancelUpdate(rstBuf(0))
                                                    Return False
                                                End If
                                            Else
                                                '=====｛エラー情報を記録する｝=====
                                                Call GlobB.Log(17, rtnADO.Exception, EventLogEntryType.Warning)
                                                Return False
                                            End If
                                            ' MoveNext comes after the Update check, so the loop
                                            ' advances only once the current row has been written.
                                            ' Without it, the loop would never reach EOF.
                                            rstBuf(1).MoveNext()
                                        Loop
                                    End If
                                Catch ex As Exception
                                    '=====｛エラー情報を記録する｝=====
                                    Call GlobB.Log(18, ex.Message, EventLogEntryType.Error)
                                    Return False
                                Finally
                                    ' Closes the t_1012 source whether the loop finished or
                                    ' returned early.
                                    rtnADO.Close(rstBuf(1))
                                End Try                 'rtnADO.Open(rstBuf,...)
                            Else
                                '=====｛エラー情報を記録する｝=====
                                Call GlobB.Log(19, rtnADO.Exception, EventLogEntryType.Warning)
                                Return False
                            End If                  'rtnADO.Open(...)
                        Catch ex As Exception
                            '=====｛エラー情報を記録する｝=====
                            Call GlobB.Log(20, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            rtnADO.Close(rstBuf(0))
                        End Try                 'rtnADO.Open(rstBuf,...)
                    Else
                        '=====｛エラー情報を記録する｝=====
                        Call GlobB.Log(21, rtnADO.Exception, EventLogEntryType.Warning)
                        Return False
                    End If                      'rtnADO.Open(...)

                    '----------------------------------------------------------
                    ' 既存レコード削除（t_0013）
                    '----------------------------------------------------------
                    T000PBar(frm, 4, 0, "")
                    cmmADO.CommandType = 1
                    ' t_0013 follows the same pattern as t_0012: delete the pair's rows, then copy
                    ' every matching source row.
                    cmmADO.CommandText = "DELETE FROM t_0013 " & _
                        "WHERE tin000 = " & byt000.ToString & _
                        " AND int000 = 0 AND int001 = " & lng001.ToString
                    '-----------------------------------
                    '取得できない場合は、エラーが返される
                    If cmmADO.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0L, Nothing, -1) = True Then
                    Else
                        '=====｛エラー情報を記録する｝=====
                        Call GlobB.Log(22, cmmADO.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                    strSQL = ModuB.SQL_SELECT_FROM("t_0013")
                    If rtnADO.Open(My.Settings.ADODB_ConnectionClass, rstBuf(0), strSQL, 2, 3, -1) = True Then
                        '-------------------------------------------------
                        Try
                            strSQL = ModuB.SQL_SELECT_FROM("t_1013") & _
                                " WHERE tin000 = 0" & _
                                " AND int000 = " & int010.ToString
                            If rtnADO.Open(My.Settings.ADODB_ConnectionClass, rstBuf(1), strSQL, 0, 1, -1) = True Then
                                '-------------------------------------------------
                                Try
                                    If rtnADO.MoveFirst(rstBuf(1)) = True Then
                                        Do While rstBuf(1).EOF = False
                                            If rtnADO.AddNew(rstBuf(0)) = True Then
                                                rstBuf(0).Fields("tin000").Value = byt000                       ':入発区分{0:入札,1:発注}
                                                rstBuf(0).Fields("int000").Value = 0                            ':書類種類
                                                rstBuf(0).Fields("int001").Value = lng001                       ':単体書類orパターン{0:単体,1:パターン}
                                                ' Here target int002 and int003 come from source
                                                ' int001 and int002, one position up, while int010
                                                ' keeps its name.
                                                rstBuf(0).Fields("int002").Value = rstBuf(1).Fields("int001").Value                        ':書類区分
                                                rstBuf(0).Fields("int003").Value = rstBuf(1).Fields("int002").Value                        ':書類種類
                                                rstBuf(0).Fields("int010").Value = rstBuf(1).Fields("int010").Value                        ':構造_詳細コメント順序{0:非表示,構造出力時に使用}
                                                If rtnADO.Update(rstBuf(0)) = True Then
                                                Else
                                                    '=====｛エラー情報を記録する｝=====
                                                    Call GlobB.Log(23, rtnADO.Exception, EventLogEntryType.Warning)
                                                    rtnADO.CancelUpdate(rstBuf(0))
                                                    Return False
                                                End If
                                            Else
                                                '=====｛エラー情報を記録する｝=====
                                                Call GlobB.Log(24, rtnADO.Exception, EventLogEntryType.Warning)
                                                Return False
                                            End If
                                            ' Advances the t_1013 source only after the current
                                            ' row's Update has succeeded.
                                            rstBuf(1).MoveNext()
                                        Loop
                                    End If
                                Catch ex As Exception
                                    '=====｛エラー情報を記録する｝=====
                                    Call GlobB.Log(25, ex.Message, EventLogEntryType.Error)
                                    Return False
                                Finally
                                    rtnADO.Close(rstBuf(1))
                                End Try                 'rtnADO.Open(rstBuf,...)
                            Else
                                '=====｛エラー情報を記録する｝=====
                                Call GlobB.Log(26, rtnADO.Exception, EventLogEntryType.Warning)
                                Return False
                            End If                  'rtnADO.Open(...)
                        Catch ex As Exception
                            '=====｛エラー情報を記録する｝=====
                            Call GlobB.Log(27, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            rtnADO.Close(rstBuf(0))
                        End Try                 'rtnADO.Open(rstBuf,...)
                    Else
                        '=====｛エラー情報を記録する｝=====
                        Call GlobB.Log(28, rtnADO.Exception, EventLogEntryType.Warning)
                        Return False
                    End If                      'rtnADO.Open(...)

                    '----------------------------------------------------------
                    ' 既存レコード削除（t_1010,...）
                    '----------------------------------------------------------
                    T000PBar(frm, 4, 0, "")
                    ' Runs only after all four copies have succeeded, so the source rows are not
                    ' removed while any copy step has failed. VB6.Format pads the Short counter to
                    ' four digits, giving the tables t_1010, t_1011, t_1012 and t_1013 in turn.
                    For int011 = 1010 To 1013           ':１５が必要だが・・・
                        cmmADO.CommandType = 1
                        ' Matches tin000 = 0 and int000 = int010, the same key used when reading
                        ' the sources. So the copied rows are removed, along with any t_1010 rows
                        ' for the key whose int001 was not 1.
                        cmmADO.CommandText = "DELETE FROM t_" & VB6.Format(int011, "0000") & _
                            " WHERE tin000 = 0" & _
                            " AND int000 = " & int010.ToString
                        '-----------------------------------
                        '取得できない場合は、エラーが返される
                        If cmmADO.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0L, Nothing, -1) = True Then
                        Else
                            '=====｛エラー情報を記録する｝=====
                            Call GlobB.Log(29, cmmADO.Exception, EventLogEntryType.Warning)
                            ' Stops at the first failing table, and the tables after it keep their
                            ' rows for this key.
                            Return False
                        End If
                    Next
                Catch ex As Exception
                    '=====｛エラー情報を記録する｝=====
                    Call GlobB.Log(30, ex.Message, EventLogEntryType.Error)
                    ' Catches anything thrown by the DELETE commands, or by T000PBar calls inside
                    ' this Try, before the Finally runs.
                    Return False
                Finally
                    ' Runs on success and on every early Return. The call with 4 completes the
                    ' count of six, and the call with 1 follows it, in this branch and in the No
                    ' branch.
                    T000PBar(frm, 4, 0, "")
                    T000PBar(frm, 1, 0, "")
                End Try

            ' No skips all copying and only removes the source rows for the key, using the same
            ' loop as the last Yes step; t_0010 to t_0013 are left unchanged.
            Case MsgBoxResult.No            '7 '"いいえ"の場合
                '==========================================================
                ' 既存の入力項目の設定を削除する
                '----------------------------------------------------------
                T000PBar(frm, -1, 2, strBuf & "項目設定 削除中")

                ' The count of 2 given to the -1 call matches the two calls with first argument 4
                ' in this branch: this one and the one in the Finally.
                T000PBar(frm, 4, 0, "")
                Try
                    ' Deletes from t_1010 through t_1013 in order, where tin000 is 0 and int000 is
                    ' the key, for example 21 for byt000 1 and lng001 1.
                    For int011 = 1010 To 1013           ':１５が必要だが・・・
                        cmmADO.CommandType = 1
                        cmmADO.CommandText = "DELETE FROM t_" & VB6.Format(int011, "0000") & _
                            " WHERE tin000 = 0" & _
                            " AND int000 = " & int010.ToString
                        '-----------------------------------
                        '取得できない場合は、エラーが返される
                        If cmmADO.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0L, Nothing, -1) = True Then
                        Else
                            '=====｛エラー情報を記録する｝=====
                            Call GlobB.Log(31, cmmADO.Exception, EventLogEntryType.Warning)
                            ' Stops at the first failing table, and the tables after it keep their
                            ' rows for this key.
                            Return False
                        End If
                    Next
                Catch ex As Exception
                    '=====｛エラー情報を記録する｝=====
                    Call GlobB.Log(32, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    ' Runs whether the deletions finished or returned early, so both T000PBar
                    ' calls are always made in this branch.
                    T000PBar(frm, 4, 0, "")
                    T000PBar(frm, 1, 0, "")
                End Try
        End Select

        ' Reached after Cancel, after a result outside the three cases, and after either branch
        ' finishes without an early Return.
        Return True
    End Function

End Module
