' Inserts blank records into a database table at the active row of a form's spread grid. It first
' opens a gap by renumbering the records at and below that row, then adds the new records with
' default values. The form name and whether intInd is even or odd pick the grid, the dataset that
' supplies defaults, and whether child records in the next table must move with their parents.
' Each branch requires the form's AddUnboundRows flag and a successful TableAdapter_Update before
' it reads the insert position and row count from the grid. It then builds a key-filtered SELECT
' from GridArray_Get parameters, shifts existing rows through the recordset wrapper and
' E300InsOle, and adds the new records. Database failures are logged with a distinct numeric code
' and end the call with False.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Module E300B
    ''' <summary>
    ''' Returns True when the insert finished or when nothing was done: an unknown form name, E310F
    ''' with an odd intInd, a form that refuses inserts, or a TableAdapter_Update that returns
    ''' False. Returns False after any logged recordset failure or caught exception. Exceptions
    ''' raised before a Try, such as a failing grid read or conversion, reach the caller.
    ''' </summary>
    Public Function E300Ins(ByRef frm As Object, ByRef intInd As Integer) As Boolean
        Dim Recordset As New ADODB_Processing.Recordset
        Dim S As String
        ' Slot 0 holds the recordset of the grid's own table and slot 1 the child-table recordset
        ' opened for each parent row in the E410F even branch.
        Dim Ary(5) As ADODB.Recordset
        Dim Gc As GridColumn_Parameter
        Dim Row As Integer
        Dim Col As Integer
        Dim Wk_Row As Integer
        Dim Int002 As Integer
        Dim Int002_Max As Integer
        Dim Cnt_Rows As Integer
        ' Grid column that holds a row's int002 number; the column after it is read as the value
        ' written to int003 in the E410F branches.
        Const C_Col_Offset = 4


        ' frm is late bound, so members such as t_0040_AddUnboundRows or FpSpread1 are resolved at
        ' run time and a form lacking one throws here.
        Select Case frm.Name
            Case "E310F"
                ' Even intInd works on the first grid, FpSpread1; odd intInd on FpSpread2.
                Select Case intInd Mod 2
                    Case 0
                        ' When inserts are not allowed only the message in the Else is shown, and
                        ' the function still returns True.
                        If frm.t_0040_AddUnboundRows = True Then
                            ' Pending grid edits are saved before the table is renumbered; if
                            ' saving fails the branch is skipped without a message and True is
                            ' returned.
                            If frm.TableAdapter_Update = True Then

                                With CType(frm.FpSpread1, FarPoint.Win.Spread.FpSpread)
                                    ' Col decides which column's parameters GridArray_Get returns
                                    ' below.
                                    Row = .Sheets(0).ActiveRowIndex : Col = .Sheets(0).ActiveColumnIndex
                                    ' The active row's int002 is both the lower bound of the rows
                                    ' to shift and the first number given to the new rows. An
                                    ' empty cell converts to 0 under Option Strict Off.
                                    Int002_Max = .Sheets(0).GetValue(Row, C_Col_Offset)

                                    ' Only the first selection range counts, and any further
                                    ' ranges are ignored. If ExtendedSelect is on but nothing is
                                    ' selected, Cnt_Rows stays 0, so no row is shifted and none is
                                    ' added.
                                    If .Sheets(0).OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect Then
                                        For Each sp As FarPoint.Win.Spread.Model.CellRange In .Sheets(0).GetSelections
                                            Cnt_Rows = sp.RowCount
                                            Exit For
                                        Next
                                    Else
                                        Cnt_Rows = 1
                                    End If
                                End With

                                ' Fills Gc with the table number and the tin001 and int001 keys
                                ' for grid intInd at the active column.
                                frm.Frm.GridArray_Get(intInd, Col, Gc)


                                ' The four key columns tie the rows to this tool, this record and
                                ' this grid, and rows from Int002_Max upward are the ones that
                                ' must move down. frm.intTool + 20 is added before concatenation
                                ' because & binds more loosely than +, so intTool 3 gives "tin000
                                ' = 23".
                                S = g2.SQL_SELECT_FROM("t_" & VB6.Format(Gc.lngTbl, "0000")) _
                                  & " WHERE tin000 = " & frm.intTool + 20 _
                                  & " AND int000 = " & frm.lngUID _
                                  & " AND tin001 = " & Gc.bytKub _
                                  & " AND int001 = " & Gc.lngRec _
                                  & " AND int002 >= " & Int002_Max.ToString


                                ' On an open failure the error is logged and False returned before
                                ' anything has been changed.
                                If Recordset.Open(My.Settings.ADODB_ConnectionClass, Ary(0), S) Then
                                    Try
                                        ' When MoveLast fails, for example with no row at or after
                                        ' the insert point, the renumbering is skipped and the new
                                        ' rows are still added.
                                        If Recordset.MoveLast(Ary(0)) Then

                                            ' Walking from the last record back to the first means
                                            ' that, when records come in ascending int002 order,
                                            ' each row is moved to a number no unprocessed row
                                            ' still holds.
                                            Do While Ary(0).BOF = False
                                                Int002 = Ary(0).Fields("int002").Value
                                                ' Called with the row's old number before it
                                                ' changes; its return value is ignored.
                                                If E300InsOle(frm, intInd, Int002, Cnt_Rows) Then
                                                End If

                                                ' Example: Int002_Max 5 and Cnt_Rows 3 turn rows 5,
                                                ' 6 and 7 into 8, 9 and 10, leaving 5 to 7 free.
                                                Ary(0).Fields("int002").Value = Ary(0).Fields("int002").Value + Cnt_Rows
                                                ' A failed update cancels only the current record;
                                                ' rows already renumbered keep their new numbers.
                                                If Recordset.Update(Ary(0)) = False Then
                                                    GlobB.Log(1, Recordset.Exception, EventLogEntryType.Warning)
                                                    Recordset.CancelUpdate(Ary(0))
                                                    Return False
                                                End If

                                                Ary(0).MovePrevious()
                                            Loop
                                        End If

                                        ' Adds the new rows while counting Cnt_Rows down, so with
                                        ' Int002_Max 5 and Cnt_Rows 3 they get int002 7, 6 and 5
                                        ' in that order.
                                        Do While Cnt_Rows > 0
                                            If Recordset.AddNew(Ary(0)) Then
                                                ' Each recordset field starts from the DefaultValue
                                                ' of the same-named column in the form's t_0040
                                                ' DataTable, so every field name must exist there;
                                                ' the key fields are overwritten next.
                                                For Each Fld As ADODB.Field In Ary(0).Fields
                                                    Ary(0).Fields(Fld.Name).Value = frm.T_0040_DataSet.t_0040.Columns(Fld.Name).DefaultValue
                                                Next

                                                Ary(0).Fields("tin000").Value = frm.intTool + 20
                                                Ary(0).Fields("int000").Value = frm.lngUID
                                                Ary(0).Fields("tin001").Value = Gc.bytKub
                                                Ary(0).Fields("int001").Value = Gc.lngRec
                                                ' Keeps the form's row counter in step, one
                                                ' increment per added record.
                                                frm.t_0040_int002_Count = frm.t_0040_int002_Count + 1
                                                Ary(0).Fields("int002").Value = Int002_Max + Cnt_Rows - 1

                                                If Recordset.Update(Ary(0)) = False Then
                                                    GlobB.Log(2, Recordset.Exception, EventLogEntryType.Warning)
                                                    Recordset.CancelUpdate(Ary(0))
                                                    Return False
                                                End If
                                            Else
                                                GlobB.Log(3, Recordset.Exception, EventLogEntryType.Warning)
                                                Return False
                                            End If
                                            Cnt_Rows = Cnt_Rows - 1
                                        Loop

                                    Catch ex As Exception
                                        GlobB.Log(4, ex.Message, EventLogEntryType.Error)
                                        Return False
                                    Finally
                                        ' Finally also runs on the Return False paths inside the
                                        ' Try, so the recordset is closed there too.
                                        Recordset.Close(Ary(0))
                                    End Try

                                Else
                                    GlobB.Log(5, Recordset.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                            End If
                        Else
                            ' Tells the user that rows cannot be inserted into the form named by
                            ' its text.
                            MessageBox.Show(frm.text & "　は行挿入できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If

                    ' E310F has no handling for its second grid, so an odd intInd does nothing and
                    ' True is returned.
                    Case 1
                End Select

            ' E410F has a parent grid (FpSpread1, t_0050) and a child grid (FpSpread2, t_0051);
            ' child rows point to their parent through int003, which equals the parent's int002.
            Case "E410F"
                Select Case intInd Mod 2
                    Case 0
                        If frm.t_0050_AddUnboundRows = True Then
                            If frm.TableAdapter_Update = True Then

                                With CType(frm.FpSpread1, FarPoint.Win.Spread.FpSpread)
                                    Row = .Sheets(0).ActiveRowIndex : Col = .Sheets(0).ActiveColumnIndex
                                    ' CLng narrows back to Integer on assignment; a value beyond
                                    ' Integer range throws outside any Try.
                                    Int002_Max = CLng(.Sheets(0).GetValue(Row, C_Col_Offset))
                                    ' Column 5 of the active row is copied into int003 of each new
                                    ' parent row.
                                    Wk_Row = CLng(.Sheets(0).GetValue(Row, C_Col_Offset + 1))

                                    If .Sheets(0).OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect Then
                                        For Each sp As FarPoint.Win.Spread.Model.CellRange In .Sheets(0).GetSelections
                                            Cnt_Rows = sp.RowCount
                                            Exit For
                                        Next
                                    Else
                                        Cnt_Rows = 1
                                    End If
                                End With

                                frm.Frm.GridArray_Get(intInd, Col, Gc)

                                S = g2.SQL_SELECT_FROM("t_" & VB6.Format(Gc.lngTbl, "0000")) _
                                  & " WHERE tin000 = " & frm.intTool + 20 _
                                  & " AND int000 = " & frm.lngUID _
                                  & " AND tin001 = " & Gc.bytKub _
                                  & " AND int001 = " & Gc.lngRec _
                                  & " AND int002 >= " & Int002_Max.ToString

                                If Recordset.Open(My.Settings.ADODB_ConnectionClass, Ary(0), S) Then
                                    Try
                                        If Recordset.MoveLast(Ary(0)) Then

                                            ' Each parent row's children are moved before the
                                            ' parent itself, so the child query still matches the
                                            ' parent's old int002.
                                            Do While Ary(0).BOF = False

                                                'child
                                                S = g2.SQL_SELECT_FROM("t_" & VB6.Format(Gc.lngTbl + 1, "0000")) _
                                                      & " WHERE tin000 = " & frm.intTool + 20 _
                                                      & " AND int000 = " & frm.lngUID _
                                                      & " AND tin001 = " & Gc.bytKub _
                                                      & " AND int001 = " & Gc.lngRec _
                                                      & " AND int003 = " & Ary(0).Fields("int002").Value.ToString()
                                                ' The same wrapper opens a second recordset in
                                                ' Ary(1); its own Finally closes it before the
                                                ' parent row is updated.
                                                If Recordset.Open(My.Settings.ADODB_ConnectionClass, Ary(1), S) Then
                                                    Try
                                                        If Recordset.MoveFirst(Ary(1)) Then

                                                            ' Children are walked forward because only their
                                                            ' int003 changes here, not their own int002.
                                                            Do While Ary(1).EOF() = False

                                                                Int002 = Ary(1).Fields("int002").Value
                                                                ' intInd + 1 addresses the child grid; the result is
                                                                ' ignored as it is for parents.
                                                                If E300InsOle(frm, intInd + 1, Int002, Cnt_Rows) Then
                                                                End If

                                                                ' Moves each child's parent reference by the same
                                                                ' Cnt_Rows, so when a parent goes from 5 to 8 its
                                                                ' children's int003 also goes from 5 to 8.
                                                                Ary(1).Fields("int003").Value = Ary(1).Fields("int003").Value + Cnt_Rows
                                                                If Recordset.Update(Ary(1)) = False Then
                                                                    GlobB.Log(6, Recordset.Exception, EventLogEntryType.Warning)
                                                                    Recordset.CancelUpdate(Ary(1))
                                                                    Return False
                                                                End If

                                                                Ary(1).MoveNext()
                                                            Loop
                                                        End If
                                                    Catch ex As Exception
                                                        ' A failure in the child loop returns False after
                                                        ' closing Ary(1), and the outer Finally then closes
                                                        ' Ary(0); parents and children handled earlier stay
                                                        ' renumbered.
                                                        GlobB.Log(7, ex.Message, EventLogEntryType.Error)
                                                        Return False
                                                    Finally
                                                        Recordset.Close(Ary(1))
                                                    End Try
                                                Else
                                                    GlobB.Log(8, Recordset.Exception, EventLogEntryType.Warning)
                                                    Return False
                                                End If

                                                Int002 = Ary(0).Fields("int002").Value
                                                If E300InsOle(frm, intInd, Int002, Cnt_Rows) Then
                                                End If

                                                Ary(0).Fields("int002").Value = Ary(0).Fields("int002").Value + Cnt_Rows
                                                If Recordset.Update(Ary(0)) = False Then
                                                    GlobB.Log(9, Recordset.Exception, EventLogEntryType.Warning)
                                                    Recordset.CancelUpdate(Ary(0))
                                                    Return False
                                                End If

                                                Ary(0).MovePrevious()
                                            Loop
                                        End If

                                        ' Same as the E310F loop, except that new parents also get
                                        ' int003 and each one is followed by a call for the child
                                        ' grid.
                                        Do While Cnt_Rows > 0
                                            If Recordset.AddNew(Ary(0)) Then
                                                For Each Fld As ADODB.Field In Ary(0).Fields
                                                    Ary(0).Fields(Fld.Name).Value = frm.T_0050_DataSet.t_0050.Columns(Fld.Name).DefaultValue
                                                Next

                                                Ary(0).Fields("tin000").Value = frm.intTool + 20
                                                Ary(0).Fields("int000").Value = frm.lngUID
                                                Ary(0).Fields("tin001").Value = Gc.bytKub
                                                Ary(0).Fields("int001").Value = Gc.lngRec
                                                frm.t_0050_int002_Count = frm.t_0050_int002_Count + 1
                                                Ary(0).Fields("int002").Value = Int002_Max + Cnt_Rows - 1
                                                Ary(0).Fields("int003").Value = Wk_Row

                                                ' The child-grid call is made only after the new
                                                ' parent record is saved.
                                                If Recordset.Update(Ary(0)) Then
                                                    ' From here on Gc holds the parameters of grid
                                                    ' intInd + 1, column 0, and the next pass of this
                                                    ' loop reads its bytKub and lngRec for tin001 and
                                                    ' int001.
                                                    Call frm.frm.GridArray_Get(intInd + 1, 0, Gc)
                                                    ' E400Gyo receives the new parent's int002
                                                    ' (Int002_Max + Cnt_Rows - 1); a False result ends
                                                    ' the insert with False, while the parent record
                                                    ' stays saved.
                                                    If E400Gyo(frm, intInd + 1, frm.intTool, frm.lngUID, Int002_Max + Cnt_Rows - 1, Gc) Then
                                                    Else
                                                        Return False
                                                    End If
                                                Else
                                                    GlobB.Log(10, Recordset.Exception, EventLogEntryType.Warning)
                                                    Recordset.CancelUpdate(Ary(0))
                                                    Return False
                                                End If
                                            Else
                                                GlobB.Log(11, Recordset.Exception, EventLogEntryType.Warning)
                                                Return False
                                            End If
                                            Cnt_Rows = Cnt_Rows - 1
                                        Loop

                                    Catch ex As Exception
                                        GlobB.Log(12, ex.Message, EventLogEntryType.Error)
                                        Return False
                                    Finally
                                        Recordset.Close(Ary(0))
                                    End Try

                                Else
                                    GlobB.Log(13, Recordset.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                            End If
                        Else
                            MessageBox.Show(frm.text & "　は行挿入できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If

                    ' Odd intInd on E410F inserts into the child grid FpSpread2 and table t_0051
                    ' without touching any further table.
                    Case 1

                        If frm.t_0051_AddUnboundRows = True Then
                            If frm.TableAdapter_Update = True Then

                                With CType(frm.FpSpread2, FarPoint.Win.Spread.FpSpread)
                                    Row = .Sheets(0).ActiveRowIndex : Col = .Sheets(0).ActiveColumnIndex
                                    Int002_Max = CLng(.Sheets(0).GetValue(Row, C_Col_Offset))
                                    ' Column 5 here holds the parent number of the active child
                                    ' row, so new child rows join the same parent through int003.
                                    Wk_Row = CLng(.Sheets(0).GetValue(Row, C_Col_Offset + 1))

                                    If .Sheets(0).OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect Then
                                        For Each sp As FarPoint.Win.Spread.Model.CellRange In .Sheets(0).GetSelections
                                            Cnt_Rows = sp.RowCount
                                            Exit For
                                        Next
                                    Else
                                        Cnt_Rows = 1
                                    End If
                                End With

                                frm.Frm.GridArray_Get(intInd, Col, Gc)

                                S = g2.SQL_SELECT_FROM("t_" & VB6.Format(Gc.lngTbl, "0000")) _
                                  & " WHERE tin000 = " & frm.intTool + 20 _
                                  & " AND int000 = " & frm.lngUID _
                                  & " AND tin001 = " & Gc.bytKub _
                                  & " AND int001 = " & Gc.lngRec _
                                  & " AND int002 >= " & Int002_Max.ToString

                                If Recordset.Open(My.Settings.ADODB_ConnectionClass, Ary(0), S) Then
                                    Try
                                        If Recordset.MoveLast(Ary(0)) Then

                                            Do While Ary(0).BOF = False
                                                Int002 = Ary(0).Fields("int002").Value
                                                If E300InsOle(frm, intInd, Int002, Cnt_Rows) Then
                                                End If

                                                Ary(0).Fields("int002").Value = Ary(0).Fields("int002").Value + Cnt_Rows
                                                If Recordset.Update(Ary(0)) = False Then
                                                    GlobB.Log(14, Recordset.Exception, EventLogEntryType.Warning)
                                                    Recordset.CancelUpdate(Ary(0))
                                                    Return False
                                                End If

                                                Ary(0).MovePrevious()
                                            Loop
                                        End If

                                        ' With Int002_Max 4 and Cnt_Rows 2, the child rows get
                                        ' int002 5 and then 4, both with the active row's parent
                                        ' number.
                                        Do While Cnt_Rows > 0
                                            If Recordset.AddNew(Ary(0)) Then
                                                For Each Fld As ADODB.Field In Ary(0).Fields
                                                    ' Defaults come from the form's t_0051 DataTable,
                                                    ' whose columns must match the recordset's field
                                                    ' names.
                                                    Ary(0).Fields(Fld.Name).Value = frm.T_0051_DataSet.t_0051.Columns(Fld.Name).DefaultValue
                                                Next

                                                Ary(0).Fields("tin000").Value = frm.intTool + 20
                                                Ary(0).Fields("int000").Value = frm.lngUID
                                                Ary(0).Fields("tin001").Value = Gc.bytKub
                                                Ary(0).Fields("int001").Value = Gc.lngRec
                                                frm.t_0051_int002_Count = frm.t_0051_int002_Count + 1
                                                Ary(0).Fields("int002").Value = Int002_Max + Cnt_Rows - 1
                                                Ary(0).Fields("int003").Value = Wk_Row

                                                If Recordset.Update(Ary(0)) = False Then
                                                    GlobB.Log(15, Recordset.Exception, EventLogEntryType.Warning)
                                                    Recordset.CancelUpdate(Ary(0))
                                                    Return False
                                                End If
                                            Else
                                                GlobB.Log(16, Recordset.Exception, EventLogEntryType.Warning)
                                                Return False
                                            End If
                                            Cnt_Rows = Cnt_Rows - 1
                                        Loop

                                    Catch ex As Exception
                                        GlobB.Log(17, ex.Message, EventLogEntryType.Error)
                                        Return False
                                    Finally
                                        Recordset.Close(Ary(0))
                                    End Try

                                Else
                                    GlobB.Log(18, Recordset.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                            End If
                        Else
                            MessageBox.Show(frm.text & "　は行挿入できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If

                End Select

        End Select

        ' Reached after a finished insert or after any branch that did nothing.
        E300Ins = True

    End Function
End Module
