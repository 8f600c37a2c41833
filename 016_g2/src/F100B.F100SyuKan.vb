' Restores one set of rows stored under negative numbers for a single intTool + 20 and lngUID
' pair, recomputes their percentage shares, and spreads those shares into month rows. F100SyuKan
' first flips the sign of t_0100 numbers when bytKub is 2. It then walks every negative t_0101
' header, rescoring rea010 from its mon012 against the passed total. Each share goes down to the
' header's t_0103 details or, when none were used, across the months of its t_0102 periods into
' t_0105. Flagged shares are summed into reaBlank, and when that total misses 100 one header and
' its details absorb the gap. Each step writes rows through the ado wrapper as it goes, so a False
' return can follow updates that were already saved.
Imports System.Data.SqlClient
Imports ADODB.CommandTypeEnum
Imports ADODB.EventReasonEnum
Imports ADODB.EventStatusEnum
Imports FarPoint.Win.Spread.CellType
Imports Microsoft.VisualBasic.Compatibility
Imports g2.GlobB
Imports g2.ModuB
Partial Module F100B
    ''' <summary>
    ''' Returns True only when every open, move and update succeeds; each failure logs its own code
    ''' through Log and returns False at once. mon012 is the divisor for every header share.
    ''' intRitKet picks the rounding: 0 gives two decimals, 1 to 5 give intRitKet - 1 decimals, and
    ''' any other value skips the rounded assignments. lngMeiLas caps which restored numbers count
    ''' toward the 100 total. frm is only passed on to F100DayCou.
    ''' </summary>
    Public Function F100SyuKan(ByRef frm As Object, ByRef intTool As Short, ByRef bytKub As Byte, ByRef lngUID As Integer, ByRef mon012 As Decimal, ByRef intRitKet As Short, ByRef lngMeiLas As Integer) As Boolean

        ' ado opens, moves, updates and closes the recordsets; its Exception text is what is
        ' logged when an Open or Update reports False.
        Dim ado As New ADODB_Processing.Recordset               'adoアクセス用
        ' ds(0) holds headers from t_0101 (or t_0100), ds(1) the current header's t_0103 or t_0102
        ' details, and ds(2) a single t_0105 month row; they are open at the same time, nested in
        ' that order.
        Dim ds(2) As ADODB.Recordset                            'レコードセット
        Dim sql As String
        Dim lng001 As Integer
        Dim lngSum As Integer
        Dim lngKouOra As Integer
        Dim lngT_First As Integer
        Dim lngT_Last As Integer
        Dim mon010 As Decimal
        ' mon010Meisai and reaMeisai are running sums over one header's details, reset before each
        ' detail walk; reaBlank accumulates across all headers and drives the final correction.
        Dim mon010Meisai As Decimal
        Dim rea010 As Decimal            '復元率
        Dim reaBlank As Single
        Dim reaMeisai As Single
        Dim dat010 As Date

        ' intBlank is -1 when the header's rea010 was null, which keeps its details from being
        ' rescored; intNotChg becomes -1 once a t_0103 detail of a flagged header has reached the
        ' month rows, which skips the t_0102 month split for that header.
        Dim intBlank As Short
        Dim intNotChg As Short

        ' Only kind 2 restores t_0100 as well; every later step runs for any bytKub.
        If bytKub = 2 Then

            ' Rows numbered -2 and below are the ones to restore. Arithmetic binds tighter than &,
            ' so intTool + 20 is summed before it is joined into the SQL text.
            sql = SQL_SELECT_FROM("t_0100") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND int001 < -1"
            If ado.Open(My.Settings.ADODB_ConnectionClass, ds(0), sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                Try
                    If ado.MoveFirst(ds(0)) = True Then
                        Do While Not ds(0).BOF And Not ds(0).EOF
                            ' Negating restores the positive number, so -5 becomes 5.
                            ds(0).Fields("int001").Value = ds(0).Fields("int001").Value * -1
                            ' int002 values 10, 20 and 30 are kept as stored; every other value is
                            ' negated along with int001.
                            Select Case ds(0).Fields("int002").Value
                                Case 10, 20, 30
                                Case Else
                                    ds(0).Fields("int002").Value = ds(0).Fields("int002").Value * -1
                            End Select

                            ' A failed update is cancelled so the pending edit is dropped before
                            ' returning; rows updated earlier in the loop stay written.
                            If ado.Update(ds(0)) = False Then
                                Log(1, ado.Exception, EventLogEntryType.Warning)
                                ado.CancelUpdate(ds(0))
                                Return False
                            End If
                            ds(0).MoveNext()
                        Loop

                    End If
                Catch ex As Exception
                    ' Any exception while reading or writing fields is logged with its message and
                    ' ends the function with False.
                    Log(2, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    ' Finally closes the recordset on every path, including the Return False exits
                    ' inside the Try.
                    ado.Close(ds(0))
                End Try
            Else
                Log(3, ado.Exception, EventLogEntryType.Warning)
                Return False
            End If

        End If

        lngT_First = 0
        lngT_Last = 0

        ' Finds the flagged headers whose restored number will lie between 2 and lngMeiLas.
        ' Ascending order on the negative numbers puts the smallest restored number last: with -5
        ' and -3 and lngMeiLas 6, MoveLast lands on -3.
        sql = SQL_SELECT_FROM("t_0101") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & bytKub &
            " AND int001 < -1 AND int001 >=" & lngMeiLas * -1 & " AND sin010 = -1 ORDER BY int001"
        If ado.Open(My.Settings.ADODB_ConnectionClass, ds(0), sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
            Try
                If ado.MoveLast(ds(0)) = True Then
                    ' lngKouOra becomes that smallest restored number, 3 in the example, and is
                    ' the lower bound of the correction search; when MoveLast finds no row it
                    ' stays 0.
                    lngKouOra = ds(0).Fields("int001").Value * -1
                End If
            Catch ex As Exception
                Log(4, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                ado.Close(ds(0))
            End Try
        Else
            Log(5, ado.Exception, EventLogEntryType.Warning)
            Return False
        End If

        ' Walks every negative header of this kind, not only those up to lngMeiLas, so all are
        ' restored and rescored; only the reaBlank sum is limited by lngMeiLas.
        sql = SQL_SELECT_FROM("t_0101") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & bytKub & " AND int001 < -1"
        If ado.Open(My.Settings.ADODB_ConnectionClass, ds(0), sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
            Try
                If ado.MoveFirst(ds(0)) = True Then
                    Do While Not ds(0).BOF And Not ds(0).EOF

                        ' lng001 keeps the negative number because the t_0103 and t_0102 details
                        ' are still linked by that value in int002 when they are queried below.
                        lng001 = ds(0).Fields("int001").Value
                        ds(0).Fields("int001").Value = ds(0).Fields("int001").Value * -1

                        ' A null share marks the header as blank: it is stored as 0 and its
                        ' details are left unscored.
                        If IsDBNull(ds(0).Fields("rea010").Value) = True Then
                            intBlank = -1
                            ds(0).Fields("rea010").Value = 0
                        Else
                            intBlank = 0

                            ' A zero total would divide by zero, so each share is set to 0
                            ' instead.
                            If mon012 = 0 Then
                                ds(0).Fields("rea010").Value = 0
                            Else
                                Select Case intRitKet
                                    Case Is = 0
                                        ' Percentage rounded half up to two decimals: a row mon012
                                        ' of 1 against a total of 3 gives 3333.33 + 0.5, Int 3333,
                                        ' divided by 100 is 33.33.
                                        ds(0).Fields("rea010").Value = Int(ds(0).Fields("mon012").Value / mon012 * 10000D + 0.5D) / 100D
                                    Case Is = 1, 2, 3, 4, 5
                                        ' Same percentage kept to intRitKet - 1 decimals: with
                                        ' intRitKet 2, 1 of 3 gives 333.33 + 0.5, Int 333, divided
                                        ' by 10 is 33.3; intRitKet 1 gives a whole number.
                                        ds(0).Fields("rea010").Value = Int(ds(0).Fields("mon012").Value / mon012 * (100 * 10 ^ (intRitKet - 1)) + 0.5D) / (10 ^ (intRitKet - 1))
                                End Select
                            End If
                        End If

                        ' This runs after int001 was negated, so the comparison uses the restored
                        ' positive number. Only flagged rows numbered up to lngMeiLas add to
                        ' reaBlank, the total that the final correction brings to 100.
                        If lngMeiLas >= ds(0).Fields("int001").Value Then
                            If ds(0).Fields("sin010").Value = True Then
                                If Not IsDBNull(ds(0).Fields("rea010").Value) Then
                                    reaBlank += ds(0).Fields("rea010").Value
                                End If
                            End If
                        End If

                        ' mon010 is the header amount that detail amounts are measured against,
                        ' and rea010 the header share they must add up to; nulls count as 0.
                        If IsDBNull(ds(0).Fields("mon010").Value) = True Then
                            mon010 = 0
                        Else
                            mon010 = ds(0).Fields("mon010").Value
                        End If

                        If IsDBNull(ds(0).Fields("rea010").Value) = True Then
                            rea010 = 0
                        Else
                            rea010 = ds(0).Fields("rea010").Value
                        End If

                        mon010Meisai = 0
                        reaMeisai = 0
                        intNotChg = 0

                        ' The header's t_0103 details are found by its old negative number.
                        sql = SQL_SELECT_FROM("t_0103") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & bytKub &
                                " AND int002 = " & lng001
                        If ado.Open(My.Settings.ADODB_ConnectionClass, ds(1), sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                            Try
                                If ado.MoveFirst(ds(1)) = True Then
                                    Do While Not ds(1).EOF
                                        ' Each detail is restored by negation and is updated below
                                        ' even when its share is not touched.
                                        ds(1).Fields("int002").Value = ds(1).Fields("int002").Value * -1

                                        ' Only flagged headers with a non-blank share push their
                                        ' share into details and month rows.
                                        If ds(0).Fields("sin010").Value = True Then
                                            If intBlank = 0 Then
                                                If mon010 > 0 Then
                                                    If IsDBNull(ds(1).Fields("mon010").Value) = False Then
                                                        If ds(1).Fields("mon010").Value > 0 Then

                                                            Dim rat As Single
                                                            ' rat is the detail's fraction of the header amount,
                                                            ' and the detail gets that fraction of the header
                                                            ' share: 100 of 300 against a share of 10 gives 3.33
                                                            ' with intRitKet 0.
                                                            rat = ds(1).Fields("mon010").Value / mon010
                                                            Select Case intRitKet
                                                                Case Is = 0
                                                                    ds(1).Fields("rea010").Value = Int(rea010 * rat * 100 + 0.5F) / 100
                                                                Case Is = 1, 2, 3, 4, 5
                                                                    ds(1).Fields("rea010").Value = Int(rea010 * rat * (10 ^ (intRitKet - 1)) + 0.5) / (10 ^ (intRitKet - 1))
                                                            End Select
                                                        Else
                                                            ds(1).Fields("rea010").Value = 0
                                                        End If
                                                    Else
                                                        ds(1).Fields("rea010").Value = 0
                                                    End If

                                                    ' The sums run over every detail, including those
                                                    ' set to 0.
                                                    If IsDBNull(ds(1).Fields("mon010").Value) = False Then
                                                        mon010Meisai += ds(1).Fields("mon010").Value
                                                    End If
                                                    If IsDBNull(ds(1).Fields("rea010").Value) = False Then
                                                        reaMeisai += ds(1).Fields("rea010").Value
                                                    End If
                                                    ' Once the detail amounts reach the header amount,
                                                    ' the rounding gap lands on this detail so the
                                                    ' detail shares add up to the header share: three
                                                    ' details at 3.33 sum to 9.99 against 10, so the
                                                    ' third becomes 3.34.
                                                    If mon010Meisai >= mon010 Then
                                                        If reaMeisai <> rea010 Then
                                                            ds(1).Fields("rea010").Value -= (reaMeisai - rea010)
                                                        End If
                                                    End If
                                                Else
                                                    ds(1).Fields("rea010").Value = 0
                                                End If
                                                ' The detail share is added to the month row keyed
                                                ' by the first day of its dat010 month; when no
                                                ' month row exists nothing is added and no error is
                                                ' raised.
                                                dat010 = ds(1).Fields("dat010").Value
                                                dat010 = DateSerial(Year(dat010), Month(dat010), 1)
                                                ' The date is written between # delimiters as a date
                                                ' literal.
                                                sql = SQL_SELECT_FROM("t_0105") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & bytKub &
                                                    " AND dat000 = #" & VB6.Format(dat010, "yyyy/mm/dd") & "#"
                                                If ado.Open(My.Settings.ADODB_ConnectionClass, ds(2), sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                                                    Try
                                                        If ds(2).BOF = False And ds(2).EOF = False Then
                                                            ds(2).Fields("rea010").Value += ds(1).Fields("rea010").Value
                                                            If ado.Update(ds(2)) = False Then
                                                                Log(6, ado.Exception, EventLogEntryType.Warning)
                                                                ado.CancelUpdate(ds(2))
                                                                Return False
                                                            End If
                                                        End If

                                                    Catch ex As Exception
                                                        Log(7, ex.Message, EventLogEntryType.Error)
                                                        Return False
                                                    Finally
                                                        ado.Close(ds(2))
                                                    End Try
                                                Else
                                                    Log(8, ado.Exception, EventLogEntryType.Warning)
                                                    Return False
                                                End If

                                                ' Set for every t_0103 detail of a flagged non-blank
                                                ' header, including details that got 0, so the
                                                ' t_0102 split below is skipped for this header.
                                                intNotChg = -1

                                            End If
                                        End If

                                        ' This update saves the negated int002 for every detail
                                        ' and the new share for those rescored.
                                        If ado.Update(ds(1)) = False Then
                                            Log(9, ado.Exception, EventLogEntryType.Warning)
                                            ado.CancelUpdate(ds(1))
                                            Return False
                                        End If
                                        ds(1).MoveNext()
                                    Loop

                                End If
                            Catch ex As Exception
                                Log(10, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                ado.Close(ds(1))
                            End Try
                        Else
                            Log(11, ado.Exception, EventLogEntryType.Warning)
                            Return False
                        End If

                        ' lngSum totals F100DayCou over all the header's t_0102 periods and
                        ' becomes the divisor of the month split.
                        lngSum = 0
                        sql = SQL_SELECT_FROM("t_0102") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & bytKub &
                            " AND int002 = " & lng001
                        If ado.Open(My.Settings.ADODB_ConnectionClass, ds(1), sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                            Try

                                If ado.MoveFirst(ds(1)) = True Then
                                    Do While Not ds(1).EOF
                                        ' Periods are restored by negation like the t_0103 details
                                        ' before their counts are taken.
                                        ds(1).Fields("int002").Value = ds(1).Fields("int002").Value * -1

                                        If ado.Update(ds(1)) = False Then
                                            Log(12, ado.Exception, EventLogEntryType.Warning)
                                            ado.CancelUpdate(ds(1))
                                            Return False
                                        End If
                                        lngSum += F100DayCou(frm, ds(1).Fields("dat010").Value, ds(1).Fields("dat011").Value)
                                        ds(1).MoveNext()
                                    Loop
                                End If

                                ' The month split runs only for flagged headers whose share did
                                ' not go out through t_0103, such as headers with no t_0103
                                ' details or blank headers, whose share is 0 here.
                                If ds(0).Fields("sin010").Value = True And intNotChg <> -1 Then
                                    ' The periods are walked a second time because lngSum must be
                                    ' complete before any share is split.
                                    If ado.MoveFirst(ds(1)) = True Then
                                        Do While Not ds(1).EOF
                                            Dim dat010Ori, dat011Ori As Date
                                            dat010Ori = ds(1).Fields("dat010").Value
                                            dat011Ori = ds(1).Fields("dat011").Value
                                            ' dat010 starts on the first of the period's first
                                            ' month and steps one month at a time while it is not
                                            ' past dat011Ori, so a period from day 20 of one month
                                            ' to day 5 two months later visits three month rows.
                                            dat010 = DateSerial(Year(dat010Ori), Month(dat010Ori), 1)
                                            Do While dat010.Date <= dat011Ori.Date
                                                sql = SQL_SELECT_FROM("t_0105") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & bytKub &
                                                    " AND dat000 = #" & VB6.Format(dat010, "yyyy/mm/dd") & "#"
                                                If ado.Open(My.Settings.ADODB_ConnectionClass, ds(2), sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                                                    Try
                                                        If ds(2).BOF = False And ds(2).EOF = False Then
                                                            ' Each month row gains rea010 times the F100DayCou
                                                            ' count of the period part inside that month over
                                                            ' lngSum: with rea010 12, lngSum 30 and a month part
                                                            ' counting 12, the row gains 4.8.
                                                            If lngSum > 0 Then
                                                                ' The counted span is chosen by year and month.
                                                                ' It is the whole period, the
                                                                ' start to the month end, the month start to the
                                                                ' end, or the whole month. In DateSerial, day 0 of
                                                                ' the following month is the last day of the current
                                                                ' month.
                                                                If Year(dat010) = Year(dat010Ori) And Month(dat010) = Month(dat010Ori) Then
                                                                    If Year(dat010) = Year(dat011Ori) And Month(dat010) = Month(dat011Ori) Then
                                                                        Select Case intRitKet
                                                                            Case Is = 0
                                                                                ds(2).Fields("rea010").Value += Int(rea010 * (F100DayCou(frm, dat010Ori, dat011Ori) / lngSum) * 100 + 0.5) / 100
                                                                            Case Is = 1, 2, 3, 4, 5
                                                                                ds(2).Fields("rea010").Value += Int(rea010 * (F100DayCou(frm, dat010Ori, dat011Ori) / lngSum) * (10 ^ (intRitKet - 1)) + 0.5) / (10 ^ (intRitKet - 1))
                                                                        End Select
                                                                    Else
                                                                        Select Case intRitKet
                                                                            Case Is = 0
                                                                                ds(2).Fields("rea010").Value += Int(rea010 * (F100DayCou(frm, dat010Ori, DateSerial(Year(dat010), Month(dat010) + 1, 0)) / lngSum) * 100 + 0.5) / 100
                                                                            Case Is = 1, 2, 3, 4, 5
                                                                                ds(2).Fields("rea010").Value += Int(rea010 * (F100DayCou(frm, dat010Ori, DateSerial(Year(dat010), Month(dat010) + 1, 0)) / lngSum) * (10 ^ (intRitKet - 1)) + 0.5) / (10 ^ (intRitKet - 1))
                                                                        End Select
                                                                    End If
                                                                Else
                                                                    If Year(dat010) = Year(dat011Ori) And Month(dat010) = Month(dat011Ori) Then
                                                                        Select Case intRitKet
                                                                            Case Is = 0
                                                                                ds(2).Fields("rea010").Value += Int(rea010 * (F100DayCou(frm, dat010, dat011Ori) / lngSum) * 100 + 0.5) / 100
                                                                            Case Is = 1, 2, 3, 4, 5
                                                                                ds(2).Fields("rea010").Value += Int(rea010 * (F100DayCou(frm, dat010, dat011Ori) / lngSum) * (10 ^ (intRitKet - 1)) + 0.5) / (10 ^ (intRitKet - 1))
                                                                        End Select
                                                                    Else
                                                                        Select Case intRitKet
                                                                            Case Is = 0
                                                                                ds(2).Fields("rea010").Value += Int(rea010 * (F100DayCou(frm, DateSerial(Year(dat010), Month(dat010), 1), DateSerial(Year(dat010), Month(dat010) + 1, 0)) / lngSum) * 100 + 0.5) / 100
                                                                            Case Is = 1, 2, 3, 4, 5
                                                                                ds(2).Fields("rea010").Value += Int(rea010 * (F100DayCou(frm, DateSerial(Year(dat010), Month(dat010), 1), DateSerial(Year(dat010), Month(dat010) + 1, 0)) / lngSum) * (10 ^ (intRitKet - 1)) + 0.5) / (10 ^ (intRitKet - 1))
                                                                        End Select
                                                                    End If
                                                                End If
                                                            Else
                                                                ' With lngSum 0 there is nothing to divide by, and
                                                                ' the month row is set to 0 rather than added to.
                                                                ds(2).Fields("rea010").Value = 0
                                                            End If

                                                            If ado.Update(ds(2)) = False Then
                                                                Log(13, ado.Exception, EventLogEntryType.Warning)
                                                                ado.CancelUpdate(ds(2))
                                                                Return False
                                                            End If
                                                        End If

                                                    Catch ex As Exception
                                                        Log(14, ex.Message, EventLogEntryType.Error)
                                                        Return False
                                                    Finally
                                                        ado.Close(ds(2))
                                                    End Try
                                                Else
                                                    Log(15, ado.Exception, EventLogEntryType.Warning)
                                                    Return False
                                                End If
                                                ' Month 13 rolls over to January of the next year in
                                                ' DateSerial, so the walk crosses year ends.
                                                dat010 = DateSerial(Year(dat010), Month(dat010) + 1, 1)

                                            Loop
                                            ds(1).MoveNext()
                                        Loop
                                    End If
                                End If

                            Catch ex As Exception
                                Log(16, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                ado.Close(ds(1))
                            End Try
                        Else
                            Log(17, ado.Exception, EventLogEntryType.Warning)
                            Return False
                        End If

                        ' The header is saved after its details, writing its restored number and
                        ' new share.
                        If ado.Update(ds(0)) = False Then
                            Log(18, ado.Exception, EventLogEntryType.Warning)
                            ado.CancelUpdate(ds(0))
                            Return False
                        End If
                        ds(0).MoveNext()
                    Loop

                End If
            Catch ex As Exception
                Log(19, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                ado.Close(ds(0))
            End Try
        Else
            Log(20, ado.Exception, EventLogEntryType.Warning)
            Return False
        End If

        ' When the flagged shares do not total exactly 100, one header absorbs the gap; rounded
        ' shares cause it, for example three at 33.33 give 99.99.
        If reaBlank <> 100 Then
            lngT_First = 0
            lngT_Last = 0

            ' The headers now hold positive numbers, so the range lngKouOra to lngMeiLas covers
            ' the flagged headers counted into reaBlank, ordered by their mon012 column rather
            ' than the mon012 parameter.
            sql = SQL_SELECT_FROM("t_0101") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & bytKub &
                " AND int001 >=" & lngKouOra & " AND int001 <=" & lngMeiLas & " AND sin010 = -1 ORDER BY mon012"
            If ado.Open(My.Settings.ADODB_ConnectionClass, ds(0), sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                Try
                    ' Both numbers stay 0 when no header qualifies, and the lookup below then asks
                    ' for int001 = 0.
                    If ado.MoveFirst(ds(0)) = True Then
                        Do While Not ds(0).BOF And Not ds(0).EOF
                            ' Scanning from the smallest mon012, lngT_First is the first header
                            ' whose share stays at or above 0 after the excess reaBlank - 100 is
                            ' taken off.
                            If ds(0).Fields("rea010").Value - (reaBlank - 100) >= 0 Then
                                lngT_First = ds(0).Fields("int001").Value
                                Exit Do
                            End If
                            ds(0).MoveNext()
                        Loop
                    End If
                    If ado.MoveLast(ds(0)) = True Then
                        Do While Not ds(0).BOF And Not ds(0).EOF
                            ' Scanning back from the largest mon012, lngT_Last is the first header
                            ' whose share stays at or below 100 after the gap is applied; with
                            ' reaBlank 99.99 a share of 33.33 would become 33.34.
                            If ds(0).Fields("rea010").Value - (reaBlank - 100) <= 100 Then
                                lngT_Last = ds(0).Fields("int001").Value
                                Exit Do
                            End If
                            ds(0).MovePrevious()
                        Loop
                    End If

                Catch ex As Exception
                    Log(21, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    ado.Close(ds(0))
                End Try
            Else
                Log(22, ado.Exception, EventLogEntryType.Warning)
                Return False
            End If

            ' An excess is taken from lngT_First, a shortfall is given to lngT_Last.
            If reaBlank > 100 Then
                sql = SQL_SELECT_FROM("t_0101") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & bytKub &
                    " AND int001 = " & lngT_First
            Else
                sql = SQL_SELECT_FROM("t_0101") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & bytKub &
                    " AND int001 = " & lngT_Last
            End If

            If ado.Open(My.Settings.ADODB_ConnectionClass, ds(0), sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                Try
                    ' When the chosen number matched no header, MoveFirst fails and nothing is
                    ' corrected.
                    If ado.MoveFirst(ds(0)) = True Then

                        Select Case intRitKet
                            Case Is = 0
                                ' Subtracting the gap covers both signs: an excess of 0.01 lowers
                                ' the share by 0.01, a shortfall gives -0.01 and raises it. The
                                ' gap is rounded to the same decimals as the shares.
                                ds(0).Fields("rea010").Value -= CDec(Int((reaBlank - 100) * 100 + 0.5) / 100)
                            Case Is = 1, 2, 3, 4, 5
                                ds(0).Fields("rea010").Value -= CDec(Int((reaBlank - 100) * 10 ^ (intRitKet - 1) + 0.5) / (10 ^ (intRitKet - 1)))
                        End Select
                        ' mon010 and the corrected rea010 are reloaded from this header so the
                        ' detail pass below works toward the new share.
                        If IsDBNull(ds(0).Fields("mon010").Value) = True Then
                            mon010 = 0
                        Else
                            mon010 = ds(0).Fields("mon010").Value
                        End If
                        If IsDBNull(ds(0).Fields("rea010").Value) = True Then
                            rea010 = 0
                        Else
                            rea010 = ds(0).Fields("rea010").Value
                        End If
                        ' The header correction is saved before its details are adjusted.
                        If ado.Update(ds(0)) = False Then
                            Log(23, ado.Exception, EventLogEntryType.Warning)
                            ado.CancelUpdate(ds(0))
                            Return False
                        End If

                        mon010Meisai = 0
                        reaMeisai = 0
                        intNotChg = 0

                        ' The details are now linked by the positive number, because the walk
                        ' above restored their int002.
                        If reaBlank > 100 Then
                            sql = SQL_SELECT_FROM("t_0103") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & bytKub &
                                " AND int002 = " & lngT_First
                        Else
                            sql = SQL_SELECT_FROM("t_0103") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & bytKub &
                                " AND int002 = " & lngT_Last
                        End If
                        If ado.Open(My.Settings.ADODB_ConnectionClass, ds(1), sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                            Try
                                If ado.MoveFirst(ds(1)) = True Then
                                    Do While Not ds(1).EOF
                                        ' Details still sum to the old share, so once their
                                        ' amounts reach the header amount, reaMeisai - rea010
                                        ' equals the applied gap and is moved onto this detail:
                                        ' 11.11 becomes 11.10 when the header went from 33.33 to
                                        ' 33.32.
                                        If mon010 > 0 Then
                                            If IsDBNull(ds(1).Fields("mon010").Value) = False Then
                                                mon010Meisai += ds(1).Fields("mon010").Value
                                            End If
                                            If IsDBNull(ds(1).Fields("rea010").Value) = False Then
                                                reaMeisai += ds(1).Fields("rea010").Value
                                            End If
                                            If mon010Meisai >= mon010 Then
                                                If reaMeisai <> rea010 Then
                                                    Select Case intRitKet
                                                        Case Is = 0
                                                            ds(1).Fields("rea010").Value = Int((ds(1).Fields("rea010").Value - (reaMeisai - rea010)) * 100F + 0.5F) / 100F
                                                        Case Is = 1, 2, 3, 4, 5
                                                            ds(1).Fields("rea010").Value = Int((ds(1).Fields("rea010").Value - (reaMeisai - rea010)) * 10 ^ (intRitKet - 1) + 0.5F) / (10 ^ (intRitKet - 1))
                                                    End Select
                                                    If ado.Update(ds(1)) = False Then
                                                        Log(24, ado.Exception, EventLogEntryType.Warning)
                                                        ado.CancelUpdate(ds(1))
                                                        Return False
                                                    End If
                                                    ' The same gap is taken from the month row of this
                                                    ' detail's dat010 month so the month totals follow
                                                    ' the details; a missing month row is skipped.
                                                    dat010 = ds(1).Fields("dat010").Value
                                                    dat010 = DateSerial(Year(dat010), Month(dat010), 1)
                                                    sql = SQL_SELECT_FROM("t_0105") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & bytKub &
                                                        " AND dat000 = #" & VB6.Format(dat010, "yyyy/mm/dd") & "#"
                                                    If ado.Open(My.Settings.ADODB_ConnectionClass, ds(2), sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                                                        Try
                                                            If ds(2).BOF = False And ds(2).EOF = False Then
                                                                Select Case intRitKet
                                                                    Case Is = 0
                                                                        ' The month value is rounded to the share decimals
                                                                        ' after the shift, just like the detail above.
                                                                        ds(2).Fields("rea010").Value = Int((ds(2).Fields("rea010").Value - (reaMeisai - rea010)) * 100F + 0.5F) / 100F
                                                                    Case Is = 1, 2, 3, 4, 5
                                                                        ds(2).Fields("rea010").Value = Int((ds(2).Fields("rea010").Value - (reaMeisai - rea010)) * 10 ^ (intRitKet - 1) + 0.5F) / (10 ^ (intRitKet - 1))
                                                                End Select
                                                                If ado.Update(ds(2)) = False Then
                                                                    Log(25, ado.Exception, EventLogEntryType.Warning)
                                                                    ado.CancelUpdate(ds(2))
                                                                    Return False
                                                                End If
                                                            End If

                                                        Catch ex As Exception
                                                            Log(26, ex.Message, EventLogEntryType.Error)
                                                            Return False
                                                        Finally
                                                            ado.Close(ds(2))
                                                        End Try
                                                    Else
                                                        Log(27, ado.Exception, EventLogEntryType.Warning)
                                                        Return False
                                                    End If
                                                End If
                                            End If
                                        End If
                                        ds(1).MoveNext()
                                    Loop

                                End If
                            Catch ex As Exception
                                Log(28, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                ado.Close(ds(1))
                            End Try
                        Else
                            Log(29, ado.Exception, EventLogEntryType.Warning)
                            Return False
                        End If

                    End If
                Catch ex As Exception
                    Log(30, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    ado.Close(ds(0))
                End Try
            Else
                Log(31, ado.Exception, EventLogEntryType.Warning)
                Return False
            End If

        End If

        ' Reached only when every step succeeded, including when no query matched any row.
        Return True

    End Function


End Module
