' Deletes a tree of rows for one tool, bottom-up. Rows in the master table point to their parent
' id through int001. For each child of the given parent, the function first recurses into that
' child. It then reads the rows of a linked table that point at the child and hands each of their
' ids to T000MeiDelSub through frm.lngUID. Finally it deletes the child rows themselves. The form
' name selects the connection and intData selects which pair of tables is used.
Partial Module T000B

    ''' <summary>
    ''' lngK01 is the parent id. The recursion bottoms out when no row has int001 equal to it. Any
    ''' failed step returns the default False, and every caller up the chain stops in turn.
    ''' </summary>
    Public Function T000KaiDelSub(ByRef frm As Object, ByRef intTool As Short, ByRef intData As Short, ByRef lngK01 As Integer) As Boolean

        '機能：開発抜け邪魔データーを削除する()

        Dim adoConTmp As ADODB.Connection = Nothing
        Dim cmdTmp As New ADODB_Processing.Command
        Dim rdoTmp As New ADODB_Processing.Recordset
        Dim lngK02 As Integer
        Dim rsTmp(1) As ADODB.Recordset
        Dim strTname000 As String, strSQL As String
        Dim strTname010 As String

        strTname000 = ""
        strTname010 = ""

        '接続オブジェクト決定
        Select Case frm.Name
            Case "T000F"
                adoConTmp = My.Settings.ADODB_ConnectionClass
            Case "T200F"
                adoConTmp = My.Settings.ADODB_ConnectionClass_Other
        End Select

        Select Case intData
            Case 0
                strTname000 = "t_0000"
            Case 1
                strTname000 = "t_1000"
        End Select

        '引数とリンクするIDを選択する
        strSQL = "SELECT int000 FROM " & strTname000 & _
                " WHERE tin000 = " & intTool & _
                " AND int001 = " & lngK01 & _
                " ORDER BY int002"

        ' レコードセットオープン
        With rdoTmp
            ' A forward-only, read-only cursor is enough because the ids are read once, in order.
            If .Open(adoConTmp, rsTmp(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) Then
                'OK
            Else
                ' Exit Function here returns False, since no result has been assigned yet.
                Log(4, .Exception, EventLogEntryType.Warning)
                Exit Function
            End If
        End With

        Try
            ' 読込処理
            If (rdoTmp.MoveFirst(rsTmp(0))) Then
                While rsTmp(0).EOF = False

                    ' Say parent 7 has children 12 and 15. Child 12's own subtree and links are
                    ' cleared before 15 is read, and both are deleted together only after the
                    ' loop.
                    lngK02 = rsTmp(0).Fields("int000").Value()

                    ' -------------------
                    ' 下位テーブルチェック
                    ' -------------------
                    If T000KaiDelSub(frm, intTool, intData, lngK02) Then
                        'OK
                    Else
                        Exit Function
                    End If

                    ' -------------------
                    ' 下位テーブル(t_0020)
                    ' -------------------
                    Select Case intData
                        Case 0
                            strTname010 = "t_0020"
                        Case 1
                            strTname010 = "t_1010"
                    End Select

                    '引数とリンクするIDを選択する
                    strSQL = "SELECT int000 FROM " & strTname010 & _
                            " WHERE tin000 = " & intTool & _
                            " AND int001 = " & lngK02 & _
                            " ORDER BY int000"

                    ' レコードセットオープン
                    With rdoTmp
                        ' The same rdoTmp helper opens this second recordset while rsTmp(0) is
                        ' still open. The two recordsets are kept apart in the rsTmp array.
                        If .Open(adoConTmp, rsTmp(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) Then
                            'OK
                        Else
                            Log(2, .Exception, EventLogEntryType.Warning)
                            Exit Function
                        End If
                    End With

                    Try
                        ' 読込処理
                        If (rdoTmp.MoveFirst(rsTmp(1))) Then
                            While rsTmp(1).EOF = False

                                ' T000MeiDelSub takes no id argument, so the linked id travels to
                                ' it through this field on the form.
                                frm.lngUID = rsTmp(1).Fields("int000").Value()

                                ' -------------------
                                ' 下位テーブルチェック
                                ' -------------------
                                If T000MeiDelSub(frm, intTool, intData) Then
                                    'OK
                                Else
                                    Exit Function
                                End If

                                rsTmp(1).MoveNext()
                            End While

                        End If
                    Catch ex As Exception
                        Log(1, ex.Message, EventLogEntryType.Error)
                        Exit Function
                    Finally
                        ' The inner recordset is closed on every pass, so rsTmp(1) can be reopened
                        ' for the next child.
                        rdoTmp.Close(rsTmp(1))
                    End Try

                    '次のレコードへ
                    rsTmp(0).MoveNext()
                End While
            End If
        Catch ex As Exception
            Log(3, ex.Message, EventLogEntryType.Error)
            Exit Function
        Finally
            ' Finally also runs when Exit Function leaves the Try early, so the outer recordset is
            ' closed on every path.
            rdoTmp.Close(rsTmp(0))
        End Try


        ' -------------------
        ' マスタテーブル(t_0000)
        ' -------------------

        cmdTmp.CommandType = ADODB.CommandTypeEnum.adCmdText
        ' This removes the children of lngK01, not the row whose id is lngK01. That row is removed
        ' by the caller's own DELETE one level up. The DELETE comes after the loop so that
        ' descendants go first.
        cmdTmp.CommandText = "DELETE FROM " & strTname000 & _
                        " WHERE tin000 = " & intTool & _
                        " AND int001 = " & lngK01

        With cmdTmp
            If .Execute(adoConTmp) = True Then
                'OK
            Else
                Log(5, .Exception, EventLogEntryType.Warning)
                Exit Function
            End If
        End With

        ' True is reached only when every read, every recursive call and every delete has
        ' succeeded.
        Return True
    End Function
End Module
