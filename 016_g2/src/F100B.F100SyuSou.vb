' Recalculates summary totals for one tool and user in three passes, one for each tin001 value
' from 0 to 2, after first reading a start and an end date from t_0032. Each pass picks one t_0101
' item from the t_0100 headers whose int002 is 20. It reads a base amount from the int001 = 10
' item and drops the pick if any header under it already has data. For an accepted item it
' rebuilds the item's t_0103 lines from the cumulative rates in t_0105, then copies the base
' amounts and the last rate onto the item's t_0101 row. A failure anywhere logs its own numbered
' code and returns False at once, so the remaining passes never run.
Option Strict Off
Option Explicit On
Imports ADODB
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Module F100B

    ''' <summary>
    ''' frm is late-bound. The date lookup keys on frm.intTool and frm.lngUID, while every later
    ''' query uses the intTool and lngUID parameters, so callers must keep the two in agreement. The
    ''' counters frm.lng1030 to lng1032 are advanced as t_0103 lines are written.
    ''' </summary>
    Public Function F100SyuSou(ByRef frm As Object, ByRef intTool As Short, ByRef lngUID As Integer) As Boolean
        '***************************************************
        '収支総計の計算(F100)
        '***************************************************
        Dim strSQL As String
        Dim strFLD As String
        Dim bytTKI As Byte
        Dim intPRC As Integer

        'ADO
        Dim rs(1) As ADODB.Recordset
        Dim rsPD As New ADODB_Processing.Recordset
        Dim cmADO As New ADODB_Processing.Command

        Dim datSOY As Date '総計対応年度の初日
        Dim datEON As Date '総計対応年度の最終日
        Dim datDAT As Date
        ' dbInRat holds the cumulative rate of the previous t_0105 row, and dblRea holds the step
        ' from that row to the current one. Both are Single, so the rates carry single precision
        ' into mon010 and rea010.
        Dim dbInRat As Single
        Dim dblRea As Single
        Dim decMon As Decimal
        Dim intINT As Integer
        Dim lngIYM As Integer

        Dim blnRTN As Boolean

        Dim i As Short
        Dim j As Integer
        Dim intTKI As Short

        Const C_SOU As Byte = 0 '総計のちらし

        '開始
        bytTKI = C_SOU
        ' Here 32 only builds the table name t_0032 for the date lookup. From the first pass on,
        ' intPRC holds the chosen t_0101 item, with -1 meaning no item.
        intPRC = 32
        ' lngIYM encodes a field name: the thousands digit picks the type prefix and the rest
        ' gives the three-digit suffix.
        lngIYM = 2010

        ' The j = 2 row supplies the start date and the j = 3 row the end date. If a row is
        ' missing or its field is null, the date keeps Date's default value and still reaches
        ' F100BarAdd later.
        For j = 2 To 3
            strSQL = "t_" & VB6.Format$(intPRC, "0000")
            strSQL = SQL_SELECT_FROM(strSQL)
            strSQL = strSQL & " WHERE tin000 = " & frm.intTool + 20
            strSQL = strSQL & " AND int000 = " & frm.lngUID
            strSQL = strSQL & " AND tin001 = " & bytTKI
            strSQL = strSQL & " AND int001 = " & j

            ' rs(0) holds the outer recordset throughout the function, and rs(1) the recordset
            ' opened inside it. Each is closed in a Finally, so a Return False inside a Try still
            ' releases it.
            blnRTN = rsPD.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1)
            If blnRTN Then
                Try
                    If rs(0).BOF = False And rs(0).EOF = False Then
                        'ベース年月項目
                        strFLD = Choose(lngIYM \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(lngIYM Mod 1000, "000")
                        If Not IsDBNull(rs(0).Fields(strFLD).Value) Then
                            Select Case j
                                Case 2
                                    ' .Date drops any time part, so the stored dates hold whole
                                    ' days only.
                                    datSOY = CDate(rs(0).Fields(strFLD).Value).Date
                                Case 3
                                    datEON = CDate(rs(0).Fields(strFLD).Value).Date
                            End Select
                        End If
                    End If
                Catch ex As Exception
                    GlobB.Log(1, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    rsPD.Close(rs(0))
                End Try
            Else
                'レコードセットが開けなかった
                GlobB.Log(2, rsPD.Exception, EventLogEntryType.Warning)
                Return False
            End If
        Next j

        ' The pass number is written to tin001 on every record touched in that pass. C_SOU (0) is
        ' the first pass.
        For intTKI = 0 To 2

            ' These reset each pass so that the rates, the base amount and the chosen item never
            ' carry over from the previous pass.
            dblRea = 0
            dbInRat = 0
            decMon = 0
            intPRC = -1
            strSQL = "t_0100"
            strSQL = SQL_SELECT_FROM(strSQL)
            strSQL = strSQL & " WHERE tin000 = " & intTool + 20
            strSQL = strSQL & " AND int000 = " & lngUID
            strSQL = strSQL & " AND int002 = 20"

            blnRTN = rsPD.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1)
            If blnRTN Then
                Try
                    ' MoveFirst returning False means no header with int002 = 20 exists, and the
                    ' pass is skipped.
                    If rsPD.MoveFirst(rs(0)) Then
                        Do While rs(0).BOF = False And rs(0).EOF = False
                            strSQL = "t_0101"
                            strSQL = SQL_SELECT_FROM(strSQL)
                            strSQL = strSQL & " WHERE tin000 = " & intTool + 20
                            strSQL = strSQL & " AND int000 = " & lngUID
                            strSQL = strSQL & " AND tin001 = " & CInt(intTKI)
                            ' This checks whether the current header's int001 has a t_0101 row for
                            ' this pass.
                            strSQL = strSQL & " AND int001 = " & CStr(rs(0).Fields("int001").Value)

                            blnRTN = rsPD.Open(My.Settings.ADODB_ConnectionClass, rs(1), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1)
                            If blnRTN Then
                                Try
                                    If rs(1).BOF = False And rs(1).EOF = False Then
                                        ' Exactly one header may match. With headers 30 and 31
                                        ' where only 31 has a t_0101 row, intPRC becomes 31. If
                                        ' both match, the second match resets intPRC to -1 and the
                                        ' search stops.
                                        If intPRC = -1 Then
                                            intPRC = CInt(rs(1).Fields("int001").Value)
                                        Else
                                            intPRC = -1
                                            ' Exit Do leaves through the Finally blocks, so rs(1)
                                            ' closes first and then rs(0).
                                            Exit Do
                                        End If
                                    End If
                                Catch ex As Exception
                                    GlobB.Log(3, ex.Message, EventLogEntryType.Error)
                                    Return False
                                Finally
                                    rsPD.Close(rs(1))
                                End Try
                            Else
                                'レコードセットが開けなかった
                                GlobB.Log(4, rsPD.Exception, EventLogEntryType.Warning)
                                Return False
                            End If
                            rs(0).MoveNext()
                        Loop
                    Else
                        '空
                        intPRC = -1
                    End If
                Catch ex As Exception
                    GlobB.Log(5, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    rsPD.Close(rs(0))
                End Try
            Else
                'レコードセットが開けなかった
                GlobB.Log(6, rsPD.Exception, EventLogEntryType.Warning)
                Return False
            End If

            ' Everything below runs only when exactly one item was chosen.
            If intPRC > -1 Then
                strSQL = "t_0101"
                strSQL = SQL_SELECT_FROM(strSQL)
                strSQL = strSQL & " WHERE tin000 = " & intTool + 20
                strSQL = strSQL & " AND int000 = " & lngUID
                strSQL = strSQL & " AND tin001 = " & CInt(intTKI)
                strSQL = strSQL & " AND int001 = 10"

                blnRTN = rsPD.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1)
                If blnRTN Then
                    Try
                        If rsPD.MoveFirst(rs(0)) Then
                            ' A null mon010 gives 0. If the int001 = 10 row is missing, decMon
                            ' keeps the 0 set at the start of the pass, and every rebuilt line
                            ' then gets an amount of 0.
                            If IsDBNull(rs(0).Fields("mon010").Value) Then
                                decMon = 0
                            Else
                                decMon = CDec(rs(0).Fields("mon010").Value)
                            End If
                        End If
                    Catch ex As Exception
                        GlobB.Log(7, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        rsPD.Close(rs(0))
                    End Try
                Else
                    'レコードセットが開けなかった
                    GlobB.Log(8, rsPD.Exception, EventLogEntryType.Warning)
                    Return False
                End If

                'ヘッダー検索用SQL文
                strSQL = "t_0100"
                strSQL = SQL_SELECT_FROM(strSQL)
                strSQL = strSQL & " WHERE tin000 = " & intTool + 20
                strSQL = strSQL & " AND int000 = " & lngUID
                ' These are the headers that list the chosen item in int002.
                strSQL = strSQL & " AND int002 = " & CStr(intPRC)

                blnRTN = rsPD.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1)
                If blnRTN Then
                    Try
                        If rsPD.MoveFirst(rs(0)) Then
                            Do While rs(0).BOF = False And rs(0).EOF = False
                                strSQL = "t_0101"
                                strSQL = SQL_SELECT_FROM(strSQL)
                                strSQL = strSQL & " WHERE tin000 = " & intTool + 20
                                strSQL = strSQL & " AND int000 = " & lngUID
                                strSQL = strSQL & " AND tin001 = " & CInt(intTKI)
                                strSQL = strSQL & " AND int001 = " & CStr(rs(0).Fields("int001").Value)

                                blnRTN = rsPD.Open(My.Settings.ADODB_ConnectionClass, rs(1), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1)
                                If blnRTN Then
                                    Try
                                        If rs(1).BOF = False And rs(1).EOF = False Then
                                            ' One such header with a t_0101 row for this pass is
                                            ' enough to drop the chosen item, and the pass then
                                            ' writes nothing.
                                            intPRC = -1
                                            Exit Do
                                        End If
                                    Catch ex As Exception
                                        GlobB.Log(9, ex.Message, EventLogEntryType.Error)
                                        Return False
                                    Finally
                                        rsPD.Close(rs(1))
                                    End Try
                                Else
                                    'レコードセットが開けなかった
                                    GlobB.Log(10, rsPD.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                                rs(0).MoveNext()
                            Loop
                        End If
                    Catch ex As Exception
                        GlobB.Log(11, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        rsPD.Close(rs(0))
                    End Try
                Else
                    'レコードセットが開けなかった
                    GlobB.Log(12, rsPD.Exception, EventLogEntryType.Warning)
                    Return False
                End If

            End If

            If intPRC > -1 Then
                ' intINT is passed to F100BarDel as a copy of intPRC. The dates from the first
                ' loop go to F100BarAdd.
                intINT = intPRC
                bytTKI = CByte(intTKI)
                F100BarDel(frm, 0, bytTKI, intINT)
                F100BarAdd(frm, bytTKI, intPRC, datSOY, datEON, -1)


                strSQL = "t_0103"
                strSQL = SQL_SELECT_FROM(strSQL)
                ' The whole of t_0103 is opened with a dynamic, optimistic cursor. It serves only
                ' as the target for AddNew; the old lines are removed separately through cmADO.
                blnRTN = rsPD.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1)

                If blnRTN Then
                    Try
                        ' Delete the line items.
                        cmADO.CommandType = 1 ' Command type is adCmdText.
                        ' This removes the item's earlier lines for this user and pass, so the
                        ' rebuild below does not pile duplicates on top of them.
                        cmADO.CommandText = "DELETE FROM t_0103 WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & CInt(intTKI) & " AND int002 = " & CStr(intPRC)

                        blnRTN = cmADO.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1)
                        ' The empty Then branch means success simply carries on to the rebuild.
                        If blnRTN Then
                        Else
                            GlobB.Log(13, cmADO.Exception, EventLogEntryType.Warning)
                            Return False
                        End If

                        strSQL = "t_0105"
                        strSQL = SQL_SELECT_FROM(strSQL)
                        strSQL = strSQL & " WHERE tin000 = " & intTool + 20
                        strSQL = strSQL & " AND int000 = " & lngUID
                        strSQL = strSQL & " AND tin001 = " & CInt(intTKI)
                        ' The sort by date is required because each line's rate is its difference
                        ' from the row before it. Rows out of date order would give wrong steps.
                        strSQL = strSQL & " ORDER BY dat000"

                        blnRTN = rsPD.Open(My.Settings.ADODB_ConnectionClass, rs(1), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1)
                        If blnRTN Then
                            Try
                                If rsPD.MoveFirst(rs(1)) Then
                                    Do While rs(1).EOF = False
                                        datDAT = CDate(rs(1).Fields("dat000").Value)
                                        ' With cumulative rea010 values of 20, 50 and 100, the
                                        ' steps come out as 20, 30 and 50. dbInRat ends at 100.
                                        dblRea = rs(1).Fields("rea010").Value - dbInRat
                                        dbInRat = rs(1).Fields("rea010").Value
                                        If rsPD.AddNew(rs(0)) Then
                                            rs(0).Fields("tin000").Value = intTool + 20
                                            rs(0).Fields("int000").Value = lngUID
                                            rs(0).Fields("tin001").Value = intTKI

                                            Select Case intTKI
                                                Case C_SOU
                                                    frm.lng1030 = frm.lng1030 + 1
                                                    rs(0).Fields("int001").Value = frm.lng1030
                                                Case 1
                                                    frm.lng1031 = frm.lng1031 + 1
                                                    rs(0).Fields("int001").Value = frm.lng1031
                                                Case 2
                                                    frm.lng1032 = frm.lng1032 + 1
                                                    rs(0).Fields("int001").Value = frm.lng1032
                                            End Select

                                            rs(0).Fields("int002").Value = intPRC
                                            rs(0).Fields("dat010").Value = datDAT
                                            ' The amount is the base times the step as a
                                            ' percentage. With decMon = 1000 and steps of 20, 30
                                            ' and 50, the lines get 200, 300 and 500.
                                            rs(0).Fields("mon010").Value = decMon * (dblRea / 100)
                                            rs(0).Fields("rea010").Value = dblRea
                                            If rsPD.Update(rs(0)) Then
                                            Else
                                                GlobB.Log(14, rsPD.Exception, EventLogEntryType.Warning)
                                                ' The pending new row is discarded before returning,
                                                ' so a half-filled line is not left in rs(0).
                                                rsPD.CancelUpdate(rs(0))
                                                Return False
                                            End If
                                        Else
                                            GlobB.Log(15, rsPD.Exception, EventLogEntryType.Warning)
                                            Return False
                                        End If
                                        rs(1).MoveNext()
                                    Loop
                                End If

                            Catch ex As Exception
                                GlobB.Log(16, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                rsPD.Close(rs(1))
                            End Try
                        Else
                            'レコードセットが開けなかった
                            GlobB.Log(17, rsPD.Exception, EventLogEntryType.Warning)
                            Return False
                        End If
                    Catch ex As Exception
                        GlobB.Log(18, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        rsPD.Close(rs(0))
                    End Try
                Else
                    'レコードセットが開けなかった
                    GlobB.Log(19, rsPD.Exception, EventLogEntryType.Warning)
                    Return False
                End If

                ' The int001 = 10 item is read again here as the source of the amounts copied
                ' below.
                strSQL = "t_0101"
                strSQL = SQL_SELECT_FROM(strSQL)
                strSQL = strSQL & " WHERE tin000 = " & intTool + 20
                strSQL = strSQL & " AND int000 = " & lngUID
                strSQL = strSQL & " AND tin001 = " & CInt(intTKI)
                strSQL = strSQL & " AND int001 = 10"

                blnRTN = rsPD.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1)
                If blnRTN Then
                    Try
                        If rs(0).BOF = False And rs(0).EOF = False Then
                            strSQL = "t_0101"
                            strSQL = SQL_SELECT_FROM(strSQL)
                            strSQL = strSQL & " WHERE tin000 = " & intTool + 20
                            strSQL = strSQL & " AND int000 = " & lngUID
                            strSQL = strSQL & " AND tin001 = " & CInt(intTKI)
                            strSQL = strSQL & " AND int001 = " & CStr(intPRC)

                            ' The chosen item's own t_0101 row is opened as updatable, because its
                            ' fields are overwritten.
                            blnRTN = rsPD.Open(My.Settings.ADODB_ConnectionClass, rs(1), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1)
                            If blnRTN Then
                                Try
                                    If rs(1).BOF = False And rs(1).EOF = False Then
                                        For i = 0 To 2
                                            Select Case i
                                                Case 0
                                                    intINT = 1010
                                                Case 1
                                                    intINT = 1011
                                                Case 2
                                                    intINT = 1012
                                            End Select

                                            ' 1010, 1011 and 1012 map to mon010, mon011 and
                                            ' mon012. These are copied from the int001 = 10 row
                                            ' onto the chosen item's row.
                                            strFLD = Choose(CDbl(intINT \ 1000) + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(intINT Mod 1000, "000")
                                            rs(1).Fields(strFLD).Value = rs(0).Fields(strFLD).Value

                                        Next i

                                        ' 8010 maps to "rea" and "010", giving rea010. It receives
                                        ' dbInRat, the last cumulative rate read from t_0105, or 0
                                        ' if that table had no rows for this pass.
                                        intINT = 8010
                                        strFLD = Choose(CDbl(intINT \ 1000) + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(intINT Mod 1000, "000")
                                        rs(1).Fields(strFLD).Value = dbInRat
                                        If rsPD.Update(rs(1)) Then
                                        Else
                                            GlobB.Log(20, rsPD.Exception, EventLogEntryType.Warning)
                                            rsPD.CancelUpdate(rs(1))
                                            Return False
                                        End If
                                    End If
                                Catch ex As Exception
                                    GlobB.Log(21, ex.Message, EventLogEntryType.Error)
                                    Return False
                                Finally
                                    rsPD.Close(rs(1))
                                End Try
                            Else
                                'レコードセットが開けなかった
                                GlobB.Log(22, rsPD.Exception, EventLogEntryType.Warning)
                                Return False
                            End If
                        End If
                    Catch ex As Exception
                        GlobB.Log(23, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        rsPD.Close(rs(0))
                    End Try
                Else
                    'レコードセットが開けなかった
                    GlobB.Log(24, rsPD.Exception, EventLogEntryType.Warning)
                    Return False
                End If
            End If
        Next

        ' This is reached only when all three passes finish without a failure. A pass whose intPRC
        ' ended at -1 is skipped, not treated as an error.
        Return True
    End Function

End Module
