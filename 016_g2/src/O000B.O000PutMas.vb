' Writes keys back to template pattern rows in table t_1021 after a template has been output or
' edited, choosing its path by the calling form's Name, and returns False after logging on any
' database failure. O000PutMas works out intKou, int010 and lngMID from a t_1010 or t_0010 row or
' straight from the form, and may first rewrite the t_0010 row itself. It passes them to
' O000PutMasSub, which calls O000PutMasChk for tin000 0 and then 1 to find existing t_1021 rows.
' O000PutMasSub then either re-points those rows to new keys or offers to add the template to a
' pattern. My.Settings.Q000F_Action is shared by all three as the holder of each MessageBox answer
' and of a final action code, so every new prompt overwrites the previous answer. frm members are
' resolved at run time, so the form must expose Name, intTool, lngUID and whatever else its branch
' reads.
Partial Module O000B

    ''' <summary>
    ''' Returns True when the chosen branch finishes, including when the user declines every prompt
    ''' or frm.Name matches neither case. False only follows a logged open, read or update failure,
    ''' or a False from O000PutMasSub. Keys that a query does not find stay at their zero defaults
    ''' and are still passed on.
    ''' </summary>
    Public Function O000PutMas(ByRef frm As Object) As Boolean
        '機能：保守データをテンプレートに復号   入力：[frm] 出力：なし 戻り：True=OK
        'Hist：2011/02/14 	2011/05/02

        Dim objDataA As New ADODB_Processing.Recordset
        Dim rstA(0) As ADODB.Recordset

        Dim strSQL As String
        Dim intKou As Short, int010 As Integer
        Dim lngMID As Integer

        ' 2 is the value left in Q000F_Action when frm.Name is neither O000F nor J000F.
        My.Settings.Q000F_Action = 2
        Select Case frm.Name
            Case "O000F"
                '------------------------------------------------------
                'テンプレート出力ボタン押下   or  ＸＬ開く先の設定ダイヤログから#003が返る
                'デフォルトテンプレート or  ユーザーファイルから取得

                If frm.intMode = -1 Then
                    '費用:設定終了後に返る
                    strSQL = ModuB.SQL_SELECT_FROM("t_1010") &
                                " WHERE tin000 = " & frm.intTool & " AND int000 = " & frm.lngUID

                    ' Forward-only, read-only cursor because the row is only read. With no
                    ' matching row intKou, int010 and lngMID remain 0, and the sub call below then
                    ' searches for tin010 = 0 and int010 = 0.
                    If objDataA.Open(My.Settings.ADODB_ConnectionClass, rstA(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        Try
                            If rstA(0).BOF = False And rstA(0).EOF = False Then
                                intKou = 0 'キーは保守テーブル
                                int010 = rstA(0).Fields("int010").Value
                                lngMID = frm.lngUID
                            End If

                        Catch ex As Exception
                            GlobB.Log(1, ex.Message, EventLogEntryType.Error)
                            O000PutMas = False
                            Exit Function

                        Finally
                            ' Finally closes the recordset on every exit from the Try, including
                            ' the Exit Function in the Catch.
                            objDataA.Close(rstA(0))
                        End Try
                    Else
                        GlobB.Log(2, objDataA.Exception, EventLogEntryType.Warning)
                        O000PutMas = False
                        Exit Function
                    End If

                    ' Passing -1 as the sub's intKou enables its replace prompt. The sub matches
                    ' rows on tin010 = intKou and int010 = int010, and rewrites them to tin010 = 1
                    ' and int010 = lngMID. Example: a t_1010 row with int010 = 40 and frm.lngUID =
                    ' 7 turn rows keyed (0, 40) into (1, 7).
                    If O000PutMasSub(frm, -1, intKou, int010, 1, lngMID) = True Then
                    Else
                        O000PutMas = False
                        Exit Function
                    End If
                Else
                    intKou = frm.intTool
                    int010 = frm.lngUID
                    lngMID = frm.lngUID

                    ' Passing 0 as the sub's intKou means rows that already exist are left as they
                    ' are, and only the add-to-pattern prompt can appear when none exist. intKou
                    ' also goes to the sub's Byte parameter, so it must lie in 0 to 255.
                    If O000PutMasSub(frm, 0, intKou, int010, intKou, lngMID) = True Then
                    Else
                        O000PutMas = False
                        Exit Function
                    End If
                End If

                ' Set to 6 once the O000F path succeeds, whatever the user answered inside
                ' O000PutMasSub.
                My.Settings.Q000F_Action = 6

            Case "J000F"
                '------------------------------------------------------
                '項目編集で表示及び出力ボタン押下 (intKouは常にキーは前処理テーブル)
                strSQL = ModuB.SQL_SELECT_FROM("t_0010") &
                    " WHERE tin000 = " & frm.intTool + 10 + frm.bytFromID &
                    " AND int000 = " & frm.lngUID &
                    " AND int001 = " & frm.lngMID

                ' & binds looser than +, so tin000 is the sum: intTool 2 and bytFromID 1 select
                ' tin000 = 13. The row's tin010 and int010 become intKou and int010. With no row
                ' both stay 0, which the Select below treats as the standard template.
                If objDataA.Open(My.Settings.ADODB_ConnectionClass, rstA(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                    Try
                        If rstA(0).BOF = False And rstA(0).EOF = False Then
                            intKou = rstA(0).Fields("tin010").Value
                            int010 = rstA(0).Fields("int010").Value
                        End If

                    Catch ex As Exception
                        GlobB.Log(3, ex.Message, EventLogEntryType.Error)
                        O000PutMas = False
                        Exit Function

                    Finally
                        objDataA.Close(rstA(0))
                    End Try
                Else
                    GlobB.Log(4, objDataA.Exception, EventLogEntryType.Warning)
                    O000PutMas = False
                    Exit Function
                End If

                '------------------------
                If GlobB.Data_Update_100 Then
                    ' When GlobB.Data_Update_100 is set the question is skipped, and 7 makes the
                    ' Select below do nothing.
                    My.Settings.Q000F_Action = 7
                Else
                    Beep()
                    My.Settings.Q000F_Action = MessageBox.Show("編集したテンプレートを保守データに更新しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) 'Yes=6, No=7,
                End If

                Select Case My.Settings.Q000F_Action
                    Case Is = 6 '保守データに更新
                        ' intKou is the tin010 read from t_0010. 0 takes the save-as-user-template
                        ' path, 1 updates under the existing key, and any other value does
                        ' nothing.
                        Select Case intKou
                            Case Is = 0 '$設定無
                                Beep()
                                My.Settings.Q000F_Action = MessageBox.Show("標準テンプレートは更新できません。ユーザーテンプレートとして保存します。" & vbCr &
                                    "保存するフォルダを指定してください。", "確認", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) 'MessageBoxButtons.OKCancel  OK=1, Cancel=2,

                                'ユーザーテンプレートとして保存
                                Select Case My.Settings.Q000F_Action
                                    Case Is = 1 'OK
                                        ' lngMID is still 0 here, since the J000F branch never
                                        ' assigns it. The -1 test below only sees -1 if E000Mei
                                        ' writes back through this argument. Any other value is
                                        ' used as the new int010 for the t_0010 row.
                                        E000B.E000Mei(frm.frm, 7, frm.bytFromID, frm.lngMID, lngMID, Nothing)
                                        If lngMID = -1 Then
                                        Else

                                            strSQL = ModuB.SQL_SELECT_FROM("t_0010") &
                                                " WHERE tin000 = " & frm.intTool + 10 + frm.bytFromID &
                                                " AND int000 = " & frm.lngUID &
                                                " AND int001 = " & frm.lngMID

                                            ' Reopened with a dynamic, optimistic cursor so the
                                            ' same t_0010 row can be edited to point at the user
                                            ' template, with tin010 = 1 and int010 = lngMID.
                                            If objDataA.Open(My.Settings.ADODB_ConnectionClass, rstA(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                                                Try
                                                    If rstA(0).BOF = False And rstA(0).EOF = False Then
                                                        rstA(0).Fields("tin010").Value = 1
                                                        rstA(0).Fields("int010").Value = lngMID

                                                        ' On a failed Update the pending edit is cancelled
                                                        ' before returning False, and Finally still closes
                                                        ' the recordset.
                                                        If objDataA.Update(rstA(0)) Then
                                                        Else
                                                            GlobB.Log(5, objDataA.Exception, EventLogEntryType.Warning)
                                                            objDataA.CancelUpdate(rstA(0))
                                                            O000PutMas = False
                                                            Exit Function
                                                        End If
                                                    End If

                                                Catch ex As Exception
                                                    GlobB.Log(6, ex.Message, EventLogEntryType.Error)
                                                    O000PutMas = False
                                                    Exit Function

                                                Finally
                                                    objDataA.Close(rstA(0))
                                                End Try
                                            Else
                                                GlobB.Log(7, objDataA.Exception, EventLogEntryType.Warning)
                                                O000PutMas = False
                                                Exit Function
                                            End If

                                            ' int010 still holds the value read before the t_0010
                                            ' update. Pattern rows keyed (0, old int010) are
                                            ' therefore offered for re-pointing to (1, lngMID).
                                            If O000PutMasSub(frm, -1, intKou, int010, 1, lngMID) = True Then
                                            Else
                                                O000PutMas = False
                                                Exit Function
                                            End If
                                        End If

                                    Case Is = 2 'キャンセル
                                End Select

                            Case Is = 1
                                E000B.E000Mei(frm.frm, 6, frm.bytFromID, frm.lngMID, 0, Nothing)

                                lngMID = int010
                                ' lngMID now equals int010 and intKou is 1, so the sub looks for
                                ' rows keyed (1, int010). With the sub's intKou at 0, found rows
                                ' are never rewritten, and the add prompt appears only when none
                                ' exist.
                                If O000PutMasSub(frm, 0, intKou, int010, intKou, lngMID) = True Then
                                Else
                                    O000PutMas = False
                                    Exit Function
                                End If
                        End Select

                    Case Is = 7 '何もしない
                End Select
        End Select

        ' Reached on every path that did not fail, including Cancel and No answers.
        O000PutMas = True

    End Function

    '共通処理 2011/02/15

    Public Function O000PutMasSub(ByRef frm As Object, ByRef intKou As Short,
                                    ByRef intTool As Short, ByRef lngMID As Integer, ByRef byt010 As Byte, ByRef lng010 As Integer) As Boolean
        '機能：共通処理   入力：[frm][intKou][int010],[byt010] 出力：なし 戻り：True=OK
        'Hist：2011/02/14
        Dim objDataA As New ADODB_Processing.Recordset

        Dim rstA(0) As ADODB.Recordset

        Dim strSQL As String
        Dim int010 As Short
        Dim bln16 As Short

        ' Checks tin000 = 0 and then 1 for t_1021 rows with tin010 = intTool and int010 = lngMID,
        ' stopping at the first hit. bln16 is a Short, so a True result is stored as -1 and still
        ' compares equal to True, while False is 0. O000PutMasChk takes (frm, tin000, tin010,
        ' int010), so the loop index goes in second.
        For int010 = 0 To 1
            bln16 = O000PutMasChk(frm, int010, intTool, lngMID)
            If bln16 = True Then Exit For
        Next int010

        If bln16 = True Then
            ' Only a caller passing -1 as intKou gets the replace question. With any other value,
            ' rows that were found are left unchanged and nothing is asked.
            If intKou = -1 Then
                '設定により変更
                Beep()
                My.Settings.Q000F_Action = MessageBox.Show("パターンに設定されているテンプレートと、現在のテンプレートを置き換えますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Select Case My.Settings.Q000F_Action
                    Case Is = 6 'Yes
                        ' The rewrite runs over tin000 0 and 1 again, whichever value the check
                        ' stopped at. Each row gets tin001 = 1 and the new keys byt010 and lng010.
                        For int010 = 0 To 1
                            ' As in the existence check, tin010 is part of this filter. Every
                            ' row with this tin010 and int010 under the current tin000 is rewritten.
                            strSQL = ModuB.SQL_SELECT_FROM("t_1021") &
                                    " WHERE tin000 = " & int010 &
                                    " AND tin010 = " & intTool &
                                    " AND int010 = " & lngMID &
                                    " ORDER BY int001"

                            If objDataA.Open(My.Settings.ADODB_ConnectionClass, rstA(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                                Try
                                    ' Rows are walked in int001 order, and each one is updated
                                    ' before MoveNext.
                                    If objDataA.MoveFirst(rstA(0)) Then
                                        Do While rstA(0).EOF = False
                                            rstA(0).Fields("tin001").Value = 1
                                            rstA(0).Fields("tin010").Value = byt010
                                            rstA(0).Fields("int010").Value = lng010

                                            ' If an Update fails, rows already passed to Update
                                            ' keep their new keys. Only the current edit is
                                            ' cancelled, and any remaining tin000 pass is not run.
                                            If objDataA.Update(rstA(0)) Then
                                            Else
                                                GlobB.Log(1, objDataA.Exception, EventLogEntryType.Warning)
                                                objDataA.CancelUpdate(rstA(0))
                                                O000PutMasSub = False
                                                Exit Function
                                            End If
                                            rstA(0).MoveNext()
                                        Loop
                                    End If

                                Catch ex As Exception
                                    GlobB.Log(2, ex.Message, EventLogEntryType.Error)
                                    O000PutMasSub = False
                                    Exit Function

                                Finally
                                    objDataA.Close(rstA(0))
                                End Try
                            Else
                                GlobB.Log(3, objDataA.Exception, EventLogEntryType.Warning)
                                O000PutMasSub = False
                                Exit Function
                            End If
                        Next int010

                    Case Is = 7 'No
                        ' Declining the replacement leads to the same add-to-pattern choice as
                        ' when no rows exist, but without the Beep.
                        My.Settings.Q000F_Action = MessageBox.Show("現在のテンプレートをパターンに追加しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        Select Case My.Settings.Q000F_Action
                            Case Is = 6 'Yes
                                ' O000F runs O000Mnu with codes 3 and 91. J000F shows an H000F
                                ' given frm.intTool and the target keys byt010 and lng010. The
                                ' dialog's intCancel result changes nothing here.
                                Select Case frm.Name
                                    Case "O000F"
                                        O000Mnu(frm, 3, 91, 0, 0, 0)
                                    Case "J000F"
                                        Dim frmH As New H000F
                                        H000B.H000Sho(frmH, 1, frm.intTool, byt010, lng010)
                                        If frmH.intCancel Then
                                        Else
                                            'INSERTは不要
                                        End If
                                        frmH = Nothing
                                End Select

                            Case Is = 7 'No
                        End Select
                End Select
            End If

        Else
            ' Neither tin000 value has matching rows, so the user is only offered to add the
            ' current template to a pattern.
            My.Settings.Q000F_Action = MessageBox.Show("現在のテンプレートをパターンに追加しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            Select Case My.Settings.Q000F_Action
                Case Is = 6 'Yes
                    Select Case frm.Name
                        Case "O000F"
                            O000Mnu(frm, 3, 91, 0, 0, 0)
                        Case "J000F"
                            Dim frmJ As New H000F
                            H000B.H000Sho(frmJ, 1, frm.intTool, byt010, lng010)
                            If frmJ.intCancel Then
                            Else
                                'INSERTは不要
                            End If
                            frmJ = Nothing
                    End Select

                Case Is = 7 'No
            End Select
        End If

        O000PutMasSub = True

    End Function

    '   O000PutMasChk()
    Public Function O000PutMasChk(ByRef frm As Object, ByRef intTool As Short, ByRef int010 As Short, ByRef lngMID As Integer) As Boolean
        '機能：保守データの存在チェック                   入力：[frm], 出力：なし 戻り：True=存在
        'Hist：2011/02/18
        Dim objDataA As New ADODB_Processing.Recordset
        Dim rstA(0) As ADODB.Recordset

        Dim strSQL As String

        ' intTool filters tin000 and int010 filters tin010, whatever the names suggest. True only
        ' when the open succeeds and at least one row matches. No row, an open failure or an
        ' exception all give False, and the last two are logged, so a database error looks the
        ' same as "not found" to O000PutMasSub.
        strSQL = ModuB.SQL_SELECT_FROM("t_1021") &
        " WHERE tin000 = " & intTool & " AND tin010 = " & int010 & " AND int010 = " & lngMID

        If objDataA.Open(My.Settings.ADODB_ConnectionClass, rstA(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
            Try
                ' An empty recordset has BOF and EOF both True. The Exit Function in the Else
                ' still runs Finally, so the recordset is closed before returning.
                If rstA(0).BOF = False And rstA(0).EOF = False Then

                Else
                    O000PutMasChk = False
                    Exit Function
                End If

            Catch ex As Exception
                GlobB.Log(1, ex.Message, EventLogEntryType.Error)
                O000PutMasChk = False
                Exit Function

            Finally
                objDataA.Close(rstA(0))
            End Try
        Else
            GlobB.Log(2, objDataA.Exception, EventLogEntryType.Warning)
            O000PutMasChk = False
            Exit Function
        End If

        O000PutMasChk = True

    End Function

End Module
