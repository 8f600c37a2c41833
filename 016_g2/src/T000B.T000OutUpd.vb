' Holds two routines for a T000F form. T000Tok reads the selection in the form's first list view
' and accepts exactly one item. For a "T" item it first locks the matching t_1010 record. It
' stores the item's kind and record number in frm.bytKub(0) and frm.lngRec(0). T000OutUpd rebuilds
' the tool's row in t_0010 that has int000 = 0 and int001 = 0, copying its data from the t_1010
' row chosen by byt010 and lng010, and then hands over to E000PatSub. Each failure is logged under
' its own code and returns False.
Option Strict Off
Option Explicit On

Partial Module T000B

    'データをＤＢから削除する
    Public Function T000OutUpd(ByRef frm As T000F, ByRef byt010 As Byte, ByRef lng010 As Integer) As Boolean

        Dim cmd As New ADODB_Processing.Command()
        Dim rs As New ADODB_Processing.Recordset()
        Dim tin000 As Short
        Dim rst(1) As ADODB.Recordset
        Dim strSQL As String

        ' The tool number from the form is the key for the delete, for the new row and for
        ' E000PatSub.
        tin000 = frm.intTool

        '該当ツールの全てのレコードを削除する
        With cmd
            .CommandType = ADODB.CommandTypeEnum.adCmdText
            ' Any existing row for this tool is removed first, so the insert below leaves a single
            ' row with these three keys.
            .CommandText = "DELETE FROM t_0010 " _
                         & "WHERE tin000 = " & CStr(tin000) & " " _
                         & "AND int000 = 0 " _
                         & "AND int001 = 0"
            ' Execute reports failure by returning False, and the error text is read from
            ' .Exception.
            If .Execute(My.Settings.ADODB_ConnectionClass) = False Then
                Call Log(1, .Exception, EventLogEntryType.Warning)
                Return False
            End If
        End With

        '支給連番引数の工程情報をＤＢに書き込む
        strSQL = SQL_SELECT_FROM("t_0010")
        With rs
            ' rst(0) is opened dynamic with optimistic locking because new rows are written
            ' through it. rst(1) below is only read once, so a forward-only read-only cursor is
            ' enough.
            If .Open(My.Settings.ADODB_ConnectionClass, rst(0), strSQL, _
                        ADODB.CursorTypeEnum.adOpenDynamic, _
                        ADODB.LockTypeEnum.adLockOptimistic) Then
                Try
                    '工程情報書き込み
                    strSQL = SQL_SELECT_FROM("t_1010") & " WHERE tin000 = " & CStr(byt010) & " AND int000 = " & CStr(lng010)
                    If .Open(My.Settings.ADODB_ConnectionClass, rst(1), strSQL, _
                                ADODB.CursorTypeEnum.adOpenForwardOnly, _
                                ADODB.LockTypeEnum.adLockReadOnly) Then
                        Try
                            ' If no t_1010 row matches, nothing is inserted. The earlier delete
                            ' still stands, and the function goes on to E000PatSub.
                            If Not rst(1).BOF And Not rst(1).EOF Then
                                ' The new row copies sin000, sin001, vch010, vch011, tex010 and
                                ' dat010 from the source. It resets sin002 and the sin003/sin010
                                ' flags, and keeps the source keys in tin010 and int010.
                                If .AddNew(rst(0)) Then
                                    rst(0).Fields("tin000").Value = tin000
                                    rst(0).Fields("int000").Value = 0
                                    rst(0).Fields("int001").Value = 0
                                    rst(0).Fields("sin000").Value = rst(1).Fields("sin000").Value
                                    rst(0).Fields("sin001").Value = rst(1).Fields("sin001").Value
                                    rst(0).Fields("sin002").Value = 0
                                    rst(0).Fields("sin003").Value = False
                                    rst(0).Fields("sin010").Value = False
                                    rst(0).Fields("tin010").Value = byt010
                                    rst(0).Fields("int010").Value = lng010
                                    rst(0).Fields("vch010").Value = rst(1).Fields("vch010").Value
                                    rst(0).Fields("vch011").Value = rst(1).Fields("vch011").Value
                                    rst(0).Fields("tex010").Value = rst(1).Fields("tex010").Value
                                    rst(0).Fields("dat010").Value = rst(1).Fields("dat010").Value
                                    ' The pending add is cancelled before returning, so rst(0) is
                                    ' closed without a half-written row.
                                    If .Update(rst(0)) = False Then
                                        Call Log(2, .Exception, EventLogEntryType.Warning)
                                        Call .CancelUpdate(rst(0))
                                        Return False
                                    End If
                                Else
                                    Call Log(3, .Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                            End If
                        Catch ex As Exception
                            Call Log(4, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            ' These Finally blocks run on every Return path. rst(1) is closed
                            ' here, before the outer block closes rst(0).
                            Call .Close(rst(1))
                        End Try
                    Else
                        Call Log(5, .Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                Catch ex As Exception
                    Call Log(6, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    Call .Close(rst(0))
                End Try
            Else
                Call Log(7, .Exception, EventLogEntryType.Warning)
                Return False
            End If
        End With

        ' The function's result comes from E000PatSub, called with the tool key, zeros for the
        ' remaining keys, and the source keys.
        Return (E000PatSub(tin000, 0, 0, 0, byt010, lng010))

    End Function



    '================================================================================
    ' 処理：「開くファイル」の選択があるかをチェックする
    ' 備考：ファイルを選択しなければ、処理を継続しない
    '================================================================================
    Public Function T000Tok(ByRef frm As T000F) As Boolean

        Dim p As New Common.Data()
        Dim intCNT As Integer  '選択数
        Dim byt001 As Short
        Dim lng001 As Integer
        Dim buf As ListViewItem
        Dim strSQL As String = ""
        Dim key As String = ""

        With frm.ListView(0)

            Dim tvw As TreeView = frm.TreeView(0)

            For Each buf In .Items()
                If buf.Selected = True Then
                    ' At a second selected item the count becomes 2 and the loop stops, so the
                    ' count never goes above 2 and only the first item is stored.
                    If intCNT = 1 Then
                        intCNT += 1
                        Exit For
                    End If

                    ' The record number starts at the name's third character and the kind is read
                    ' from its second. For example, "T3125" gives byt001 = 3 and lng001 = 125. A
                    ' non-numeric part makes the conversion throw.
                    lng001 = CInt(Mid$(buf.Name, 3))

                    If Left$(buf.Name, 1) = "D" Then
                        ' "D" items get the fixed kind 101 and are not locked.
                        frm.bytKub(0) = 101
                        frm.lngRec(0) = lng001

                    ElseIf Left$(buf.Name, 1) = "T" Then
                        byt001 = CShort(Mid$(buf.Name, 2, 1))
                        '該当レコードにロックをかける
                        strSQL = "t_1010"
                        ' A failed lock means the record is held elsewhere, so the user is warned
                        ' and the selection is rejected.
                        If p.Lock(My.Settings.ADODB_ConnectionClass, strSQL, byt001, lng001) = False Then
                            Call Log(1, p.Exception, EventLogEntryType.Warning)
                            Beep()
                            MessageBox.Show("他で開かれています。", "確認", _
                                           MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Return False
                        End If

                        frm.bytKub(0) = CByte(byt001)
                        frm.lngRec(0) = lng001
                    End If

                    intCNT += 1
                End If
            Next

        End With

        ' Exactly one selection falls through to return True. Zero or two selections show a
        ' warning and return False.
        Select Case intCNT

            Case 1
            Case Is < 1
                Beep()
                MessageBox.Show("ファイルが選択されていません。", "確認", _
                               MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False

            Case Is > 1
                Beep()
                MessageBox.Show("１つずつ開いてください。" & vbCr & vbCr & _
                                "複数を開くには、１つを開いた後に、再度別のファイルを開いてください。", "確認", _
                               MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
        End Select

        Return True

    End Function


End Module
