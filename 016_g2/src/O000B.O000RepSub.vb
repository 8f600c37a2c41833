' Checks and repairs the property settings listed in one Excel cell comment. The comment holds
' numbers separated by ":", and O000RepSub takes them one at a time. For each number it looks up a
' header row in t_0012 or t_1012 and a master row in s_0001, and depending on what it finds it
' either drops the number from the comment and deletes its setting rows, or rebuilds those rows in
' t_0013 or t_1013 through two calls to T100B.T100New. Every repair is appended to the caller's
' strLog under a sheet/column/row prefix, and O000RepCmt rebuilds the comment text each time a
' number is dropped.
Imports System.Diagnostics
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Windows.Forms
Imports Microsoft.Office.Interop

Partial Module O000B

    ''' <summary>
    ''' The form passed as frm must expose Name, intTool, lngUID and lngMID. Its name, "J000F" or
    ''' "O000F", selects the table pair and the key columns. Passing intIci = -1 keeps valid numbers
    ''' but sends n = -1 to T100New. The function returns True once every number has been handled.
    ''' On the first failed open, execute, AddNew or Update it logs a distinct code (1 to 11) and
    ''' returns False, and any deletes and comment edits already made stay in place.
    ''' </summary>
    Public Function O000RepSub(ByRef frm As Object, ByRef intIci As Short, ByRef wSheetExcel As Object, ByRef wRangeExcel As Object, ByRef strLog As String) As Boolean

        Dim intIndex As Short
        Dim cmCommand As New ADODB_Processing.Command
        Dim rsRecordset As New ADODB_Processing.Recordset
        ' Three recordset slots are used: 0 holds the header row for the current number, 1 holds
        ' the s_0001 master row, and 2 holds the editable setting rows.
        Dim rsRecordset_V() As ADODB.Recordset = New ADODB.Recordset(2) {}
        Dim k As Byte
        Dim n As Short
        Dim lngIndex As Integer
        Dim lngUID As Integer
        Dim lngVal As Integer
        Dim intVal As Integer
        Dim intCNT As Integer
        ' After T100New runs, the upper bound of this array is taken as the expected number of
        ' settings, and elements 1 and up hold the int010 value for each position.
        Dim lngCNT() As Integer
        Dim strSQL As String
        Dim strCnt As String
        Dim strSQL1 As String = ""
        ' Collects the numbers accepted so far, joined by ":", so the comment can be rewritten
        ' without the numbers that were dropped.
        Dim strKeep As String = ""

        Dim strLog1 As String

        Dim Exception As Exception

        ' Threshold compared with s_0001.sin000; only values above it yield a usage count n and
        ' keep the number.
        Const conIntBLK = True

        'プロパティシートの場合
        Select Case frm.Name
            Case "J000F"
                ' intIndex + 2 is formatted as three digits to name the position column. A value
                ' of 1 gives "int003" and 0 gives "int002", which are the same columns the setting
                ' rows are ordered by.
                intIndex = 1
            Case "O000F"
                intIndex = 0
        End Select

        'ログ編集（コメント位置）
        strLog1 = wSheetExcel.Name & " ｼｰﾄ " & _
                  CStr(wRangeExcel.Column) & "列 " & CStr(wRangeExcel.Row) & "行：" & _
                  vbCr

        'コメント内容を取得
        strCnt = wRangeExcel.Comment.Text

        '改行条件によってコメント内容を分割
        If InStr(strCnt, ":") <> 0 Then
            ' Splits off the first token. For example, "12:ab:7" gives strSQL = "12" and strCnt =
            ' "ab:7".
            strSQL = Left(strCnt, InStr(strCnt, ":") - 1)
            strCnt = Mid(strCnt, InStr(strCnt, ":") + 1)
        Else
            ' With no ":" left, the whole remainder is the last token and nothing is left over.
            strSQL = strCnt
            strCnt = ""
        End If

        ' The loop ends on the first empty token. For "12::7", the token after 12 is empty, so 7
        ' is never examined, while a trailing ":" as in "12:" simply ends the loop.
        Do Until Len(strSQL) <= 0

            ' Any non-numeric token, such as "ab", is dropped from the comment and logged, and no
            ' database rows are touched.
            If Not IsNumeric(strSQL) Then
                ' The comment keeps the numbers already kept and the text not yet split off. Delete
                ' is reached only when nothing remains, so the loop ends before the comment is used again.
                If Len(strKeep & strCnt) <> 0 Then
                    ' Continuing the "12:ab:7" example with strKeep = "12" and strCnt = "7", the
                    ' comment becomes "12:7".
                    wRangeExcel.Comment.Text(O000RepCmt(strKeep, strCnt))
                Else
                    wRangeExcel.Comment.Delete()
                End If

                'ログ
                strLog = strLog & strLog1
                strLog = strLog & "項目設定（コメント）が不正なため、削除しました。" & vbCr & vbCr
            Else

                '工具・UID・MIDを取得
                Select Case frm.Name
                    Case "J000F"
                        ' The header row is keyed by the tool number plus 30, the form's UID, the
                        ' MID (J000F only) and the token itself.
                        strSQL1 = ModuB.SQL_SELECT_FROM("t_0012") & _
                                  " WHERE tin000 = " & CStr(frm.intTool + 30) & _
                                  " AND int000 = " & CStr(frm.lngUID) & _
                                  " AND int001 = " & CStr(frm.lngMID) & _
                                  " AND int002 = " & strSQL
                    Case "O000F"
                        strSQL1 = ModuB.SQL_SELECT_FROM("t_1012") & _
                                  " WHERE tin000 = " & CStr(frm.intTool + 30) & _
                                  " AND int000 = " & CStr(frm.lngUID) & _
                                  " AND int001 = " & strSQL
                End Select

                ' A forward-only, read-only cursor is enough here because the header row is only
                ' read.
                If rsRecordset.Open(My.Settings.ADODB_ConnectionClass, rsRecordset_V(0), strSQL1, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                    Try
                        ' If no header row exists, the token is dropped without any delete; see
                        ' the Else branch further down.
                        If Not rsRecordset_V(0).BOF And Not rsRecordset_V(0).EOF Then

                            'レコード数を取得
                            n = -1

                            ' The s_0001 master row is keyed by four values copied from the header
                            ' row (tin010, int010, int011, int012).
                            strSQL1 = ModuB.SQL_SELECT_FROM("s_0001") & _
                                      " WHERE tin000 = " & CStr(rsRecordset_V(0).Fields("tin010").Value) & _
                                      " AND int000 = " & CStr(rsRecordset_V(0).Fields("int010").Value) & _
                                      " AND int001 = " & CStr(rsRecordset_V(0).Fields("int011").Value) & _
                                      " AND int002 = " & CStr(rsRecordset_V(0).Fields("int012").Value)

                            If rsRecordset.Open(My.Settings.ADODB_ConnectionClass, rsRecordset_V(1), strSQL1, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                Try
                                    ' n starts at -1 and changes only in the branch below, so n >
                                    ' -1 later means the master row reported a usage count.
                                    If Not rsRecordset_V(1).BOF And Not rsRecordset_V(1).EOF Then

                                        '使用工具
                                        If rsRecordset_V(1).Fields("sin000").Value > conIntBLK Then
                                            ' Only a sin000 value above conIntBLK is used as the
                                            ' count. Anything else means the setting rows for this
                                            ' token are deleted and the token is dropped.
                                            n = CShort(rsRecordset_V(1).Fields("sin000").Value)
                                        Else
                                            ' Deletes every t_0013/t_1013 setting row for this
                                            ' token, using the same key as the header lookup.
                                            cmCommand.CommandType = ADODB.CommandTypeEnum.adCmdText
                                            Select Case frm.Name
                                                Case "J000F"
                                                    cmCommand.CommandText = "DELETE FROM t_0013" & _
                                                                            " WHERE tin000 = " & CStr(frm.intTool + 30) & _
                                                                            " AND int000 = " & CStr(frm.lngUID) & _
                                                                            " AND int001 = " & CStr(frm.lngMID) & _
                                                                            " AND int002 = " & strSQL
                                                Case "O000F"
                                                    cmCommand.CommandText = "DELETE FROM t_1013" & _
                                                                            " WHERE tin000 = " & CStr(frm.intTool + 30) & _
                                                                            " AND int000 = " & CStr(frm.lngUID) & _
                                                                            " AND int001 = " & strSQL
                                            End Select
                                            ' The Then branch is empty on purpose: only a failed
                                            ' execute needs action, which is to log and stop.
                                            If cmCommand.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                                            Else
                                                Log(1, cmCommand.Exception, EventLogEntryType.Warning)
                                                Return False
                                            End If

                                            ' Rewrites the comment from the kept numbers plus the
                                            ' unprocessed rest, which removes the current token.
                                            If Len(strKeep & strCnt) <> 0 Then
                                                wRangeExcel.Comment.Text(O000RepCmt(strKeep, strCnt))
                                            Else
                                                wRangeExcel.Comment.Delete()
                                            End If

                                            'ログ
                                            strLog = strLog & strLog1
                                            strLog = strLog & "対象の項目データが存在しないため、削除しました。" & vbCr & vbCr
                                        End If
                                    Else
                                        ' A header row with no matching s_0001 row is handled like
                                        ' a non-positive count: its setting rows are deleted and
                                        ' the token is dropped.
                                        cmCommand.CommandType = ADODB.CommandTypeEnum.adCmdText
                                        Select Case frm.Name
                                            Case "J000F"
                                                cmCommand.CommandText = "DELETE FROM t_0013" & _
                                                                        " WHERE tin000 = " & CStr(frm.intTool + 30) & _
                                                                        " AND int000 = " & CStr(frm.lngUID) & _
                                                                        " AND int001 = " & CStr(frm.lngMID) & _
                                                                        " AND int002 = " & strSQL
                                            Case "O000F"
                                                cmCommand.CommandText = "DELETE FROM t_1013" & _
                                                                        " WHERE tin000 = " & CStr(frm.intTool + 30) & _
                                                                        " AND int000 = " & CStr(frm.lngUID) & _
                                                                        " AND int001 = " & strSQL
                                        End Select
                                        If cmCommand.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                                        Else
                                            Log(2, cmCommand.Exception, EventLogEntryType.Warning)
                                            Return False
                                        End If

                                        If Len(strKeep & strCnt) <> 0 Then
                                            wRangeExcel.Comment.Text(O000RepCmt(strKeep, strCnt))
                                        Else
                                            wRangeExcel.Comment.Delete()
                                        End If

                                        'ログ
                                        strLog = strLog & strLog1
                                        strLog = strLog & "対象の項目データが存在しないため、削除しました。" & vbCr & vbCr
                                    End If

                                Catch Exception
                                    Log(3, Exception.Message, EventLogEntryType.Error)
                                    Return False
                                Finally
                                    ' The Finally block closes slot 1 even when the Catch block or
                                    ' a branch returns early.
                                    rsRecordset.Close(rsRecordset_V(1))
                                End Try
                            Else
                                Log(4, rsRecordset.Exception, EventLogEntryType.Warning)
                                Return False
                            End If

                            ' Only a positive lookup keeps the token. It is added to strKeep so
                            ' that later rewrites of the comment retain it.
                            If n > -1 Then
                                strKeep = O000RepCmt(strKeep, strSQL)

                                ' Resetting n here still leaves the token in strKeep; only the
                                ' count passed to T100New changes.
                                If intIci = -1 Then
                                    n = -1
                                End If

                                ' These four values are read before slot 0 is closed in the outer
                                ' Finally, and they are reused for both T100New calls.
                                k = CByte(rsRecordset_V(0).Fields("tin010").Value)
                                lngIndex = CInt(rsRecordset_V(0).Fields("int010").Value)
                                lngVal = CInt(rsRecordset_V(0).Fields("int011").Value)
                                intVal = CInt(rsRecordset_V(0).Fields("int012").Value)

                                'プロパティの設定(MID)を取得
                                Select Case frm.Name
                                    Case "J000F"
                                        strSQL1 = ModuB.SQL_SELECT_FROM("t_0013") & _
                                                  " WHERE tin000 = " & CStr(frm.intTool + 30) & _
                                                  " AND int000 = " & CStr(frm.lngUID) & _
                                                  " AND int001 = " & CStr(frm.lngMID) & _
                                                  " AND int002 = " & strSQL & _
                                                  " ORDER BY int003"
                                    Case "O000F"
                                        ' For O000F the position column is int002, because the key
                                        ' has no MID column and everything shifts one column left.
                                        strSQL1 = ModuB.SQL_SELECT_FROM("t_1013") & _
                                                  " WHERE tin000 = " & CStr(frm.intTool + 30) & _
                                                  " AND int000 = " & CStr(frm.lngUID) & _
                                                  " AND int001 = " & strSQL & _
                                                  " ORDER BY int002"
                                End Select

                                ' A dynamic, optimistic cursor is opened so that new setting rows
                                ' can be added through this same recordset after the old ones are
                                ' deleted.
                                If rsRecordset.Open(My.Settings.ADODB_ConnectionClass, rsRecordset_V(2), strSQL1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then

                                    Try
                                        ' The array starts with a single element, and the first
                                        ' T100New call decides its final size.
                                        ReDim lngCNT(0)
                                        'プロパティの採番
                                        If T100B.T100New(k, lngIndex, lngVal, intVal, lngCNT, n, "", "") Then
                                        Else
                                        End If

                                        If rsRecordset.MoveLast(rsRecordset_V(2)) Then
                                            ' Compares the expected count with the position stored
                                            ' on the last row. For example, 4 elements give 3; if
                                            ' the last row's position is 2, a mismatch is logged.
                                            If (lngCNT.Count - 1) <> rsRecordset_V(2).Fields("int" & VB6.Format(intIndex + 2, "000")).Value Then
                                                'ログ
                                                strLog = strLog & strLog1
                                                strLog = strLog & "プロパティの設定の件数が不一致なため、修正しました。" & vbCr & vbCr
                                            End If
                                        Else
                                            ' A failed MoveLast is treated as having no rows, so
                                            ' any expected count other than 0 is logged as a
                                            ' mismatch.
                                            If (lngCNT.Count - 1) <> 0 Then
                                                'ログ
                                                strLog = strLog & strLog1
                                                strLog = strLog & "プロパティの設定の件数が不一致なため、修正しました。" & vbCr & vbCr
                                            End If
                                        End If
                                        'プロパティの設定(MID)を反映
                                        ReDim lngCNT(lngCNT.Count - 1)

                                        ' Only when MoveFirst succeeds are the existing values
                                        ' copied and the old rows deleted; otherwise the array
                                        ' stays all zeros.
                                        If rsRecordset.MoveFirst(rsRecordset_V(2)) Then
                                            Do While rsRecordset_V(2).EOF = False
                                                intCNT = CInt(rsRecordset_V(2).Fields("int" & VB6.Format(intIndex + 2, "000")).Value)
                                                ' Rows arrive in position order, so the first
                                                ' position above the upper bound ends the copy and
                                                ' later rows are ignored. A position with no row
                                                ' keeps 0, and a repeated position keeps the last
                                                ' value read.
                                                If intCNT <= (lngCNT.Count - 1) Then
                                                    'プロパティの設定(MID)が ヌル設定 でないかチェック
                                                    If IsDBNull(rsRecordset_V(2).Fields("int010").Value) = False Then
                                                        ' A null int010 leaves that slot at 0 and is logged
                                                        ' as a repair.
                                                        lngUID = CInt(rsRecordset_V(2).Fields("int010").Value)

                                                        lngCNT(intCNT) = lngUID
                                                    Else
                                                        'ログ
                                                        strLog = strLog & strLog1
                                                        strLog = strLog & "プロパティの設定が　ヌル設定なため、修正しました。" & vbCr & vbCr
                                                    End If

                                                    rsRecordset_V(2).MoveNext()
                                                Else
                                                    Exit Do
                                                End If
                                            Loop
                                            'プロパティの設定(MID)をT100に書込
                                            cmCommand.CommandType = ADODB.CommandTypeEnum.adCmdText
                                            Select Case frm.Name
                                                Case "J000F"
                                                    ' Removes all existing rows for the token so that
                                                    ' the re-add loop below does not create duplicates.
                                                    cmCommand.CommandText = "DELETE FROM t_0013" & _
                                                                            " WHERE tin000 = " & CStr(frm.intTool + 30) & _
                                                                            " AND int000 = " & CStr(frm.lngUID) & _
                                                                            " AND int001 = " & CStr(frm.lngMID) & _
                                                                            " AND int002 = " & strSQL
                                                Case "O000F"
                                                    cmCommand.CommandText = "DELETE FROM t_1013" & _
                                                                            " WHERE tin000 = " & CStr(frm.intTool + 30) & _
                                                                            " AND int000 = " & CStr(frm.lngUID) & _
                                                                            " AND int001 = " & strSQL
                                            End Select

                                            ' A failed delete stops the whole run before any rows
                                            ' are re-added.
                                            If cmCommand.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                                            Else
                                                Log(5, cmCommand.Exception, EventLogEntryType.Warning)
                                                Return False
                                            End If
                                        End If

                                        ' The second call receives the refilled array together
                                        ' with the log prefix and the caller's log, unlike the
                                        ' first call, which passes empty strings.
                                        If T100B.T100New(k, lngIndex, lngVal, intVal, lngCNT, n, strLog1, strLog) Then
                                        Else
                                        End If

                                        'プロパティの設定(MID)をRSに落とす
                                        For intCNT = 1 To lngCNT.Count - 1
                                            ' Slots are written from index 1 upward, so element 0
                                            ' is never stored.
                                            If IsDBNull(lngCNT(intCNT)) = False And Len(lngCNT(intCNT)) > 0 Then
                                                If rsRecordset.AddNew(rsRecordset_V(2)) Then
                                                    With rsRecordset_V(2)
                                                        ' The key values match those used in the delete, and
                                                        ' the position column is int003 for J000F and int002
                                                        ' for O000F.
                                                        .Fields("tin000").Value = frm.intTool + 30
                                                        .Fields("int000").Value = frm.lngUID
                                                        Select Case frm.Name
                                                            Case "J000F"
                                                                .Fields("int001").Value = frm.lngMID
                                                                .Fields("int002").Value = CInt(strSQL)
                                                                .Fields("int003").Value = intCNT
                                                            Case "O000F"
                                                                .Fields("int001").Value = CInt(strSQL)
                                                                .Fields("int002").Value = intCNT
                                                        End Select
                                                        lngUID = lngCNT(intCNT)
                                                        ' Each re-added row stores the slot's value,
                                                        ' including 0 for positions that were missing or
                                                        ' null.
                                                        .Fields("int010").Value = lngUID

                                                        ' On a failed Update, the pending new row is
                                                        ' cancelled before returning, so it is not left in
                                                        ' the edit buffer of slot 2.
                                                        If rsRecordset.Update(rsRecordset_V(2)) Then
                                                        Else
                                                            Log(6, rsRecordset.Exception, EventLogEntryType.Warning)
                                                            rsRecordset.CancelUpdate(rsRecordset_V(2))
                                                            Return False
                                                        End If
                                                    End With
                                                Else
                                                    Log(7, rsRecordset.Exception, EventLogEntryType.Warning)
                                                    Return False
                                                End If
                                            End If
                                        Next

                                    Catch Exception
                                        Log(8, Exception.Message, EventLogEntryType.Error)
                                        Return False
                                    Finally
                                        rsRecordset.Close(rsRecordset_V(2))
                                    End Try
                                Else
                                    ' A failure to open slot 2 returns after the token was already
                                    ' added to strKeep, but the comment has not been rewritten at
                                    ' this point.
                                    Log(9, rsRecordset.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                            End If
                        Else
                            ' With no header row, only the comment is changed; no setting rows are
                            ' deleted in this case.
                            If Len(strKeep & strCnt) <> 0 Then
                                wRangeExcel.Comment.Text(O000RepCmt(strKeep, strCnt))
                            Else
                                wRangeExcel.Comment.Delete()
                            End If

                            'ログ
                            strLog = strLog & strLog1
                            strLog = strLog & "対象のデータが存在しないため、削除しました。" & vbCr & vbCr
                        End If
                    Catch Exception
                        Log(10, Exception.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        ' The Finally block closes slot 0 on every path, including the early
                        ' returns inside its Try.
                        rsRecordset.Close(rsRecordset_V(0))
                    End Try
                Else
                    Log(11, rsRecordset.Exception, EventLogEntryType.Warning)
                    Return False
                End If
            End If

            '改行条件によってコメント内容を分割
            If InStr(strCnt, ":") <> 0 Then
                ' Advances to the next token with the same split rule, so for "ab:7" the next
                ' token is "ab" and "7" remains.
                strSQL = Left(strCnt, InStr(strCnt, ":") - 1)
                strCnt = Mid(strCnt, InStr(strCnt, ":") + 1)
            Else
                strSQL = strCnt
                strCnt = ""
            End If
        Loop

        ' Reached only after every token has been handled without a database failure.
        Return True

    End Function

    ''' <summary>
    ''' Joins the kept numbers with the remaining text, adding ":" only when both parts are
    ''' non-empty. For example, ("12", "7") gives "12:7", ("", "7") gives "7", and ("12", "") gives
    ''' "12".
    ''' </summary>
    Private Function O000RepCmt(ByVal strKeep As String, ByVal strCnt As String) As String
        ' A non-empty result is required by the callers, since an empty one leads them to delete
        ' the comment instead.
        If Len(strKeep) <> 0 And Len(strCnt) <> 0 Then
            Return strKeep & ":" & strCnt
        End If
        Return strKeep & strCnt
    End Function

End Module
