' Validates a proposed start and end date for one schedule row before it is accepted, and returns
' True only when every check passes. Dependency links in t_0104 are walked in both directions, and
' each linked row's dates are read from t_0102. On one side the linked row's end must fall before
' the new start. On the other side the linked row's start must fall after the new end. The start
' date is then checked against a period range obtained from F100OutKouGet, and the first failing
' check beeps, shows one message box and returns False.
Partial Module F100B

    '       名称: 日付チェック (dat010-dat011)
    '       機能: 日付のチェックロジック
    '       引数: ARG1 - 工程工種コード
    '             ARG2 - 開始日
    '             ARG3 - 終了日
    '       戻値: True - 正常
    '             False- 異常
    '
    '       備考:
    '       01/08/10 工程に期間を表示する時は、処理不要の為追加
    '       01/10/04 追加、修正の時、一覧表に重なった日付を日付があるかを調べ表示するする
    '                   時どうなるかまだ調査する。
    '       02/08/28 追加、修正時、工事区分を開始日及び終了日が超えるか調べ表示するする
    Public Function F100BarChk(ByRef frm As F100F, ByRef lng002 As Integer, ByRef dat010 As Date, ByRef dat011 As Date) As Boolean

        Dim ADOCmd_1 As New ADODB_Processing.Recordset
        Dim sqlstr As String
        Dim strMsg1 As String
        Dim rds(1) As ADODB.Recordset

        '日付チェック
        Dim datStart As Date
        Dim datEnd As Date
        Dim strMsg2 As String = ""
        Dim Ret As Boolean

        Dim UpKouKey As Integer
        Dim DwKouKey As Integer

        Dim intToolKey As Short
        Dim intUsrKey As Integer
        Dim bytSorts As Byte
        Dim xPos As Single
        Dim yPos As Single
        Dim lng003 As Integer

        ' 採用工程にて、実行時

        intToolKey = frm.intTool
        ' The tool key, user ID and the combo box's selected index form the common filter for
        ' every query below, so all reads stay within the same tool, user and sort set.
        intUsrKey = frm.lngUID
        bytSorts = frm.frmE900.ComboBox1.SelectedIndex
        xPos = frm.sngCol
        yPos = frm.sngRow

        ' A row key of -1 or below skips both dependency checks, leaving only the period range
        ' check.
        If lng002 > -1 Then
            '現在の行より上位行を取得し
            ' 1、上位行の開始日が現在の行の開始日より後なら、変更後の開始日より前なら可
            ' 2、上位行の終了日が現在の行の開始日より後なら、変更後の開始日より前なら可
            ' 上記 1、2の条件を満たさない場合はその旨表示する
            sqlstr = ModuB.SQL_SELECT_FROM("t_0104") & " WHERE tin000 = " & CStr(intToolKey + 20) & " AND int000 = " & CStr(intUsrKey) & " AND tin001 = " & CStr(bytSorts) &
            " AND int002 = " & CStr(lng002) & " ORDER BY int001"
            ' The first pass reads link rows whose int002 is this row, and each one's int003 names
            ' a linked row. An empty result makes MoveFirst fail, so the check passes with nothing
            ' compared.
            If ADOCmd_1.Open(My.Settings.ADODB_ConnectionClass, rds(0), sqlstr, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                Try
                    If ADOCmd_1.MoveFirst(rds(0)) Then

                        Do Until rds(0).EOF

                            lng003 = rds(0).Fields("int003").Value

                            ' tin000 uses the same tool key plus 20 as the link query, so both
                            ' tables are filtered on identical keys.
                            sqlstr = ModuB.SQL_SELECT_FROM("t_0102") & " WHERE tin000 = " & CStr(intToolKey + 20) & " AND int000 = " & CStr(intUsrKey) & " AND tin001 = " & CStr(bytSorts) &
                            " AND int001 = " & CStr(lng003)
                            If ADOCmd_1.Open(My.Settings.ADODB_ConnectionClass, rds(1), sqlstr, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                Try
                                    ' A linked row with no date record is skipped rather than
                                    ' treated as an error.
                                    If Not rds(1).BOF And Not rds(1).EOF Then
                                        'bof eofが true なら該当レコードなし
                                        If rds(1).Fields("dat011").Value >= dat010 Then
                                            '上位工程より前の日付を入力すること＞20010726
                                            Call Beep()
                                            ' The linked row's end must be strictly earlier than
                                            ' the new start, and full Date values are compared: an
                                            ' end of 6/10 with a start of 6/10 is rejected, while
                                            ' a start of 6/11 passes.
                                            MessageBox.Show("先行作業より前に設定することは出来ません。",
                                                                "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                            Ret = False
                                            ' Exit Function leaves without assigning the
                                            ' function's own name, so the caller gets False. The
                                            ' Finally blocks still run on the way out and close
                                            ' both open recordsets.
                                            Exit Function
                                        End If
                                    End If
                                Catch ex As Exception
                                    Call Log(1, ex.Message, EventLogEntryType.Error)
                                    Ret = False
                                    Exit Function
                                Finally
                                    ' rds(1) is closed on each iteration so it can be reopened for
                                    ' the next link row.
                                    ADOCmd_1.Close(rds(1))
                                End Try
                            Else
                                Call Log(2, ADOCmd_1.Exception, EventLogEntryType.Warning)
                                Ret = False
                                Exit Function
                            End If

                            rds(0).MoveNext()
                        Loop

                    End If
                Catch ex As Exception
                    Call Log(3, ex.Message, EventLogEntryType.Error)
                    Ret = False
                    Exit Function
                Finally
                    ADOCmd_1.Close(rds(0))
                End Try

            Else
                ' Log codes 1 to 8 each mark a different failure point. Every failure also returns
                ' False, so a database error blocks the change just as a date conflict does.
                Call Log(4, ADOCmd_1.Exception, EventLogEntryType.Warning)
                Ret = False
                Exit Function
            End If

            '現在の行より下位行を取得し
            ' 1、下位行の開始日が現在の行の終了日より後なら、全て可
            ' 2、下位行の終了日が現在の行の終了日より後なら、全て可
            ' 1、2どちらの条件も満たさない場合はその旨表示
            sqlstr = ModuB.SQL_SELECT_FROM("t_0104") & " WHERE tin000 = " & CStr(intToolKey + 20) & " AND int000 = " & CStr(intUsrKey) & " AND tin001 = " & CStr(bytSorts) &
            " AND int003 = " & CStr(lng002) & " ORDER BY int001"
            ' The second pass mirrors the first with the link reversed: it reads rows whose int003
            ' is this row and takes int002 as the following row.
            If ADOCmd_1.Open(My.Settings.ADODB_ConnectionClass, rds(0), sqlstr, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                Try
                    If ADOCmd_1.MoveFirst(rds(0)) Then

                        Do Until rds(0).EOF

                            lng003 = rds(0).Fields("int002").Value

                            sqlstr = ModuB.SQL_SELECT_FROM("t_0102") & " WHERE tin000 = " & CStr(intToolKey + 20) & " AND int000 = " & CStr(intUsrKey) & " AND tin001 = " & CStr(bytSorts) &
                            " AND int001 = " & CStr(lng003)
                            If ADOCmd_1.Open(My.Settings.ADODB_ConnectionClass, rds(1), sqlstr, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                Try
                                    If Not rds(1).BOF And Not rds(1).EOF Then
                                        'bof eofが true なら該当レコードなし
                                        If rds(1).Fields("dat010").Value <= dat011 Then
                                            '後続工程より、後の日付を入力すること＞20010726
                                            Call Beep()
                                            ' The following row's start must be strictly later
                                            ' than the new end: with a new end of 6/20, a
                                            ' following start of 6/20 is rejected and 6/21 passes.
                                            MessageBox.Show("後続作業より後に設定することは出来ません。",
                                                                "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                            Ret = False
                                            Exit Function
                                        End If
                                    End If
                                Catch ex As Exception
                                    Call Log(5, ex.Message, EventLogEntryType.Error)
                                    Ret = False
                                    Exit Function
                                Finally
                                    ADOCmd_1.Close(rds(1))
                                End Try
                            Else
                                Call Log(6, ADOCmd_1.Exception, EventLogEntryType.Warning)
                                Ret = False
                                Exit Function
                            End If

                            rds(0).MoveNext()
                        Loop

                    End If
                Catch ex As Exception
                    Call Log(7, ex.Message, EventLogEntryType.Error)
                    Ret = False
                    Exit Function
                Finally
                    ADOCmd_1.Close(rds(0))
                End Try

            Else
                Call Log(8, ADOCmd_1.Exception, EventLogEntryType.Warning)
                Ret = False
                Exit Function
            End If
        End If

        '6月4日（月）の工期を(06/04-06/03)にした時、工期の開始及び終了を超えるの入
        '力を許可しております
        If F100OutKouGet(frm, datStart, datEnd, strMsg2) Then

            '工事区分の範囲を超える時の処理
            If dat010.Date < datStart.Date Or dat010.Date > datEnd.Date Then
                ' Only the start date is checked here, by its date part and inclusively. With a
                ' range of 6/4 to 6/30, a start of 6/30 passes and 7/1 is rejected, while the end
                ' date may lie outside the range.
                Call Beep()
                MessageBox.Show("作業の開始日を、工期外に設定することは出来ません。",
                                "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Ret = False
                Exit Function
            End If

        Else

            'start dat010 or end dat011 is Empty
            Call Beep()

            ' strMsg2 starts empty, so the message is only the fixed suffix unless F100OutKouGet
            ' put text into it.
            MessageBox.Show(strMsg2 & "設定することは出来ません。",
                            "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Ret = False
            Exit Function

        End If

        'OK 処理
        Ret = True

        ' This line is reached only when every dependency and range check has passed.
        Return Ret

    End Function

End Module
