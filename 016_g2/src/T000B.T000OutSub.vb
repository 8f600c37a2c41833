' Processes one Excel cell that carries a colon-separated list of numeric item IDs, which come
' from the cell's comment in output mode 0 or from strAvn in mode 1. Each ID is resolved through
' ModuB.Pro_Get. The code then reads the ID's details from Kub, Tbl, Rec, Fie and the shared
' ModuB.PropertyArray. Where the Fie category or PropertyArray(9) calls for it, the ID is logged
' in AfterTable with the cell position. For IDs whose Tbl lies in 30 to 38, the cell's size and
' position are cached in AutoTable and TempTable, the row range in PropertyArray(2) and (3) is
' shifted, and T000OutHyo does the output. Failures from T000OutHyo or any exception make the
' function return False.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic
Imports excel = Microsoft.Office.Interop.Excel

Partial Module T000B

    ''' <summary>
    ''' Mode 0 reads the ID list from the cell comment and deletes that comment once every ID has
    ''' been handled. Mode 1 uses strAvn and leaves the comment alone. A False result leaves the
    ''' reason in strException when an exception caused it.
    ''' </summary>
    Public Function T000OutSub(ByRef Q000F As Q000F,
              ByRef frm As T000F, ByRef wSheetExcel As Object, ByRef wRangeExcel As Object,
              ByRef AfterTable As DataTable, ByRef AutoTable As DataTable, ByRef TempTable As DataTable,
              ByRef intPou As Short, ByRef intPch As Short, ByRef intPpr As Short, ByRef intDml As Short,
               ByRef intOutMode As Short, ByRef strAvn As String, ByRef strException As String) As Boolean

        Dim tempArray(6) As Object
        Dim Ronri As String = ""
        Dim RonriSort, LastCellAddress As String
        Dim Kub As Byte, Y As Integer, Mr1 As Integer, Mr2 As Integer
        Dim Tbl As Integer, Rec As Integer, Fie As Integer, Row As Integer, Col As Integer
        Dim ItemHeight As Single, ItemSize As Single, OldSize As Integer, NewSize As Integer
        Dim drAfter As DataRow, drAutoSize As DataRow, drTempSize As DataRow, T01156Str As String

        ' Clears the shared property array before any ID is resolved. Indices 1, 2, 3, 5, 6 and 9
        ' are read after each Pro_Get call, so an ID that does not fill them raises an index
        ' error, which the Catch turns into False.
        ReDim ModuB.PropertyArray(0)

        Try

            ' Shows the current cell's text under the label kept in Tag before any work starts, so
            ' the display names the cell even if processing fails.
            Q000F.VSE(0).Text = Q000F.VSE(0).Tag & vbCr & wRangeExcel.Text
            Select Case intOutMode
                Case 0
                    ' A cell without a comment makes this access throw in mode 0, which ends in
                    ' the Catch and a False result.
                    Ronri = wRangeExcel.Comment.Text
                Case 1
                    Ronri = strAvn
            End Select
            ' Splits off the first ID. For "101:102" this gives RonriSort "101" and leaves "102".
            ' An input with no colon is taken whole as the only ID.
            If InStr(Ronri, ":") <> 0 Then
                RonriSort = Left(Ronri, InStr(Ronri, ":") - 1)
                Ronri = Mid(Ronri, InStr(Ronri, ":") + 1)
            Else
                RonriSort = Ronri
                Ronri = ""
            End If
            ' The loop stops at the first empty ID. With "101::103", ID 101 is handled, the next
            ' ID is empty, and 103 is never reached.
            While Len(RonriSort) > 0
                ' The code below reads Kub, Tbl, Rec, Fie and PropertyArray as describing this ID.
                Call ModuB.Pro_Get(0, RonriSort, Kub, Tbl, Rec, Fie)
                ' Fie is split into a category (Fie \ 1000) and an index (Fie Mod 1000). For
                ' example, Fie 2017 gives category 2 and index 17.
                Select Case Fie \ 1000
                    Case 0, 5
                        Select Case intOutMode
                            Case 0
                                Col = wRangeExcel.Column
                                Row = wRangeExcel.Row
                                drAfter = AfterTable.NewRow()
                                ' CLng throws on a non-numeric ID, so such an ID aborts the whole
                                ' cell through the Catch.
                                drAfter("lngIID") = CLng(RonriSort)
                                drAfter("lngCol") = Col
                                drAfter("lngRow") = Row
                                AfterTable.Rows.Add(drAfter)

                                ' Category 0 forces Tbl to -1, so the Select on Tbl below does
                                ' nothing for this ID. Category 5 keeps its real Tbl.
                                If (Fie \ 1000) = 0 Then Tbl = -1
                            Case 1
                        End Select
                    Case Else
                        ' For the other categories, only a PropertyArray(9) value of -1 records
                        ' the cell in AfterTable, and that happens in mode 0 only.
                        Select Case ModuB.PropertyArray(9).lngDat
                            Case 0
                            Case -1
                                Select Case intOutMode
                                    Case 0
                                        Col = wRangeExcel.Column
                                        Row = wRangeExcel.Row
                                        drAfter = AfterTable.NewRow
                                        drAfter("lngIID") = CLng(RonriSort)
                                        drAfter("lngCol") = Col
                                        drAfter("lngRow") = Row
                                        AfterTable.Rows.Add(drAfter)
                                    Case 1
                                End Select
                        End Select
                End Select
                Select Case Tbl
                    Case -1
                    Case 30 To 38
                        T01156Str = Choose((Fie \ 1000) + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(Fie Mod 1000, "000")
                        Col = wRangeExcel.Column : Row = wRangeExcel.Row

                        ' Mixing an integer with a Boolean under And works bitwise, with True
                        ' taken as -1. The test therefore holds when PropertyArray(6) is at least
                        ' 1000 in size and PropertyArray(3) is positive. When it fails, OldSize
                        ' and NewSize keep the values from the previous ID, starting at 0.
                        If ModuB.PropertyArray(6).lngDat \ 1000 And (ModuB.PropertyArray(3).lngDat > 0) Then
                            tempArray(0) = 0 : tempArray(1) = Kub : tempArray(2) = Tbl : tempArray(3) = Rec
                            tempArray(4) = 0 : tempArray(5) = "cell" : tempArray(6) = intPou.ToString()
                            ' AutoTable's primary key has seven parts, so the "cell" row is unique
                            ' per Kub, Tbl, Rec and intPou. Only the first cell met for that key
                            ' stores its size.
                            drAutoSize = AutoTable.Rows.Find(tempArray)
                            If drAutoSize Is Nothing Then
                                drAutoSize = AutoTable.NewRow
                                drAutoSize("lngMID") = 0 : drAutoSize("bytKub") = Kub : drAutoSize("lngTbl") = Tbl : drAutoSize("lngRec") = Rec
                                drAutoSize("lngFie") = 0 : drAutoSize("strTx0") = "cell" : drAutoSize("strTx1") = intPou.ToString()
                                ' PropertyArray(1) chooses the measure. With 0, row heights are
                                ' summed; with 1, column widths are summed.
                                Select Case ModuB.PropertyArray(1).lngDat
                                    Case 0
                                        With wSheetExcel
                                            If .Cells(Row, Col).MergeCells = True Then
                                                LastCellAddress = .Cells(Row, Col).MergeArea.Address
                                                ItemSize = 0
                                                Mr1 = Row
                                                ' Walks upward from the current row while the cells
                                                ' share one merge area, adding each row height. For
                                                ' A5:A7 with each row 15 high and Row = 7, rows 7, 6
                                                ' and 5 give 45. Row 4 then has a different address,
                                                ' so the walk stops.
                                                Do While .Cells(Mr1, Col).MergeArea.Address = LastCellAddress
                                                    ItemSize = ItemSize + .Rows(Mr1).RowHeight
                                                    Mr1 = Mr1 - 1
                                                    If Mr1 = 0 Then Exit Do
                                                    If .Cells(Mr1, Col).MergeCells = False Then Exit Do
                                                Loop
                                            Else
                                                ItemSize = .Rows(Row).RowHeight
                                            End If
                                        End With
                                        drAutoSize("lngDat") = ItemSize
                                    Case 1
                                        With wSheetExcel
                                            If .Cells(Row, Col).MergeCells = True Then
                                                LastCellAddress = .Cells(Row, Col).MergeArea.Address
                                                ItemHeight = 0
                                                Mr2 = Col
                                                ' Walks rightward from the current column in the
                                                ' same way, adding column widths until a cell leaves
                                                ' the merge area or is not merged.
                                                Do While .Cells(Row, Mr2).MergeArea.Address = LastCellAddress
                                                    ItemHeight = ItemHeight + .Columns(Mr2).ColumnWidth
                                                    Mr2 = Mr2 + 1
                                                    If .Cells(Row, Mr2).MergeCells = False Then Exit Do
                                                Loop
                                            Else
                                                ItemHeight = .Columns(Col).ColumnWidth
                                            End If
                                        End With
                                        drAutoSize("lngDat") = ItemHeight
                                End Select
                                AutoTable.Rows.Add(drAutoSize)
                            End If
                            ' Records the cell's position for this ID: the column when row heights
                            ' were measured, the row when widths were. TempTable has a six-part
                            ' primary key (the Find below relies on it). A repeat of the same ID
                            ' for the same record therefore throws on Add and ends in the Catch.
                            drTempSize = TempTable.NewRow
                            drTempSize("lngMID") = 0 : drTempSize("bytKub") = Kub : drTempSize("lngTbl") = Tbl : drTempSize("lngRec") = Rec
                            drTempSize("lngFie") = 0 : drTempSize("strTxt") = RonriSort
                            Select Case ModuB.PropertyArray(1).lngDat
                                Case 0
                                    drTempSize("lngDat") = Col
                                Case 1
                                    drTempSize("lngDat") = Row
                            End Select
                            TempTable.Rows.Add(drTempSize)

                            ' A missing "Size"/"Old" or "Size"/"New" row counts as 0, so the first
                            ' output for a record does not shift the range.
                            tempArray(0) = 0 : tempArray(1) = Kub : tempArray(2) = Tbl : tempArray(3) = Rec
                            tempArray(4) = 0 : tempArray(5) = "Size" : tempArray(6) = "Old"
                            drAutoSize = AutoTable.Rows.Find(tempArray)
                            If drAutoSize Is Nothing Then
                                OldSize = 0
                            Else
                                OldSize = drAutoSize("lngDat")
                            End If

                            tempArray(0) = 0 : tempArray(1) = Kub : tempArray(2) = Tbl : tempArray(3) = Rec
                            tempArray(4) = 0 : tempArray(5) = "Size" : tempArray(6) = "New"
                            drAutoSize = AutoTable.Rows.Find(tempArray)
                            If drAutoSize Is Nothing Then
                                NewSize = 0
                            Else
                                NewSize = drAutoSize("lngDat")
                            End If
                        End If
                        ' Moves the range bounds in PropertyArray(2) and (3) by the step Y less
                        ' the old size. The end bound also loses NewSize. Any intPpr other than 1
                        ' or 2 leaves the bounds and Y as they were.
                        Select Case intPpr
                            Case 1
                                ' With intDml 1, only the end bound is reduced by NewSize.
                                ' Otherwise Y is simply PropertyArray(5), and both bounds move by
                                ' Y - OldSize.
                                Select Case intDml
                                    Case 1
                                        ModuB.PropertyArray(3).lngDat = ModuB.PropertyArray(3).lngDat - NewSize
                                    Case Else
                                        If ModuB.PropertyArray(5).lngDat = 0 Then
                                            Y = 0
                                        Else
                                            Y = ModuB.PropertyArray(5).lngDat
                                        End If
                                        ModuB.PropertyArray(2).lngDat = ModuB.PropertyArray(2).lngDat - OldSize + Y
                                        ModuB.PropertyArray(3).lngDat = ModuB.PropertyArray(3).lngDat - OldSize + Y - NewSize
                                End Select
                            Case 2
                                ' When PropertyArray(5) is 0, the step is the inclusive length of
                                ' the current range, or 0 when the end bound is 0.
                                If ModuB.PropertyArray(5).lngDat = 0 Then
                                    If ModuB.PropertyArray(3).lngDat = 0 Then
                                        Y = 0
                                    Else
                                        Y = ModuB.PropertyArray(3).lngDat - ModuB.PropertyArray(2).lngDat + 1
                                    End If
                                Else
                                    Y = ModuB.PropertyArray(5).lngDat
                                End If
                                ' The step is repeated intPou - intDml + 1 times. For example,
                                ' bounds 10 and 12, step 3, intPou 3, intDml 1 and both sizes 0
                                ' move the bounds to 19 and 21.
                                ModuB.PropertyArray(2).lngDat = ModuB.PropertyArray(2).lngDat - OldSize + Y * (intPou - (intDml - 1))
                                ModuB.PropertyArray(3).lngDat = ModuB.PropertyArray(3).lngDat - OldSize + Y * (intPou - (intDml - 1)) - NewSize
                        End Select
                        ' A False result stops processing at once, which leaves the remaining IDs
                        ' unhandled and, in mode 0, keeps the cell comment.
                        If T000OutHyo(Q000F, frm, wSheetExcel, wRangeExcel, AfterTable, AutoTable, TempTable, Kub, Tbl, Rec, Fie, Col, Row, intPch, intOutMode, NewSize, Y, strException) Then
                        Else
                            Return False
                        End If

                        ' The same test is repeated because T000OutHyo may have changed the
                        ' PropertyArray values it depends on.
                        If ModuB.PropertyArray(6).lngDat \ 1000 And (ModuB.PropertyArray(3).lngDat > 0) Then

                            tempArray(0) = 0 : tempArray(1) = Kub : tempArray(2) = Tbl : tempArray(3) = Rec
                            tempArray(4) = 0 : tempArray(5) = "Size" : tempArray(6) = "New"
                            Dim drA As DataRow = AutoTable.Rows.Find(tempArray)
                            If drA IsNot Nothing Then
                                ' Stores NewSize as it stands after T000OutHyo, updating the
                                ' existing "Size"/"New" row or adding one. The next ID for the
                                ' same record reads it back as NewSize.
                                drA("lngDat") = NewSize
                            Else
                                drA = AutoTable.NewRow
                                drA("lngMID") = 0
                                drA("bytKub") = Kub
                                drA("lngTbl") = Tbl
                                drA("lngRec") = Rec
                                drA("lngFie") = 0
                                drA("strTx0") = "Size"
                                drA("strTx1") = "New"
                                drA("lngDat") = NewSize
                                AutoTable.Rows.Add(drA)
                            End If

                            Dim drT As DataRow = TempTable.Rows.Find(New Object() {0, Kub, Tbl, Rec, 0, "Rows"})
                            If drT Is Nothing Then
                                drT = TempTable.NewRow
                                drT("lngMID") = 0
                                drT("bytKub") = Kub
                                drT("lngTbl") = Tbl
                                drT("lngRec") = Rec
                                drT("lngFie") = 0
                                drT("strTxt") = "Rows"
                                TempTable.Rows.Add(drT)
                            End If
                            ' Records the inclusive number of rows in the range. For bounds 19 and
                            ' 21, this gives 3.
                            drT("lngDat") = ModuB.PropertyArray(3).lngDat - ModuB.PropertyArray(2).lngDat + 1
                        End If
                    Case Else
                End Select
                ' Takes the next ID in the same way as before the loop. After the last ID,
                ' RonriSort becomes empty and the loop ends.
                If InStr(Ronri, ":") <> 0 Then
                    RonriSort = Left(Ronri, InStr(Ronri, ":") - 1)
                    Ronri = Mid(Ronri, InStr(Ronri, ":") + 1)
                Else
                    RonriSort = Ronri
                    Ronri = ""
                End If
            End While
            If intOutMode = 0 Then
                ' Deleting the comment only after every ID succeeded means a failed cell keeps its
                ' ID list.
                wRangeExcel.Comment.Delete()
            End If
        Catch ex As Exception
            ' Any error in the ID handling, the Excel calls or the table updates ends here,
            ' leaving the tables with whatever rows were already added.
            Call GlobB.Log(1, ex.Message, EventLogEntryType.Error)
            strException = ex.Message
            Return False
        End Try
        Return True

    End Function

End Module
