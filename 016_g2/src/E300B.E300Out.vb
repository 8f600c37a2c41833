' Copies worksheets of a source workbook (cBookExcel) one at a time into an output workbook
' (tBookExcel). It walks each copy's commented cells through E300OutSub, then replays the cells
' held in an after-table, then closes the sheet with E300OutLst and E300OutUpd. When the source's
' last sheet name begins with "+", E300OutChk first scans that sheet for an end count, which later
' decides whether a body copy is kept or deleted. The helpers share the counters and the three
' DataTables with E300Out, and every loop polls My.Settings.Q000F_CyuShi to stop early.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient

Partial Module E300B
    ''' <summary>
    ''' Returns True when all sheets are processed or the cancel flag stops the loop. Returns False
    ''' when a helper returns False, or when an exception is caught, in which case the message is
    ''' logged and copied to strException.
    ''' </summary>
    Public Function E300Out(ByRef Q000F As Q000F,
                            ByRef frm As Object,
                            ByRef cBookExcel As Object,
                            ByRef tBookExcel As Object,
                            ByRef intMode As Short,
                            ByRef byt010 As Byte,
                            ByRef strException As String) _
                            As Boolean

        Dim wRangeExcel As Object = Nothing
        Dim wSheetExcel As Object
        Dim objAfterSet As New DataSet
        ' Read back row by row in the second pass on each copy, and cleared before every sheet.
        ' The key spans all three columns, so adding the same IID, column and row twice raises a
        ' constraint error.
        Dim objAfterTable As DataTable = objAfterSet.Tables.Add("AfterTable")
        Dim myAfterColumn(2) As DataColumn
        Dim i As Integer
        objAfterTable.Columns.Add("lngIID", Type.GetType("System.Int32")) '0
        objAfterTable.Columns.Add("lngCol", Type.GetType("System.Int32")) '1
        objAfterTable.Columns.Add("lngRow", Type.GetType("System.Int32")) '2
        For i = 0 To 2
            myAfterColumn(i) = objAfterTable.Columns(i)
        Next
        objAfterTable.PrimaryKey = myAfterColumn
        Dim objAutoSet As New DataSet
        Dim objAutoTable As DataTable = objAutoSet.Tables.Add("AutoTable")
        ' The key covers columns 0 to 6 and leaves out lngDat, so two rows that differ only in
        ' lngDat collide; the temp table below likewise keys columns 0 to 5.
        Dim myAutoColumn(6) As DataColumn
        objAutoTable.Columns.Add("lngMID", Type.GetType("System.Int32")) '0
        objAutoTable.Columns.Add("bytKub", Type.GetType("System.Byte")) '1
        objAutoTable.Columns.Add("lngTbl", Type.GetType("System.Int32")) '2
        objAutoTable.Columns.Add("lngRec", Type.GetType("System.Int32")) '3
        objAutoTable.Columns.Add("lngFie", Type.GetType("System.Int32")) '4
        objAutoTable.Columns.Add("strTx0", Type.GetType("System.String"))   '5
        objAutoTable.Columns.Add("strTx1", Type.GetType("System.String"))   '6
        objAutoTable.Columns.Add("lngDat", Type.GetType("System.Object")) '7
        For i = 0 To 6
            myAutoColumn(i) = objAutoTable.Columns(i)
        Next
        objAutoTable.PrimaryKey = myAutoColumn

        Dim objTempSet As New DataSet
        Dim objTempTable As DataTable = objTempSet.Tables.Add("TempTable")
        Dim myTempColumn(5) As DataColumn
        objTempTable.Columns.Add("lngMID", Type.GetType("System.Int32")) '0
        objTempTable.Columns.Add("bytKub", Type.GetType("System.Byte")) '1
        objTempTable.Columns.Add("lngTbl", Type.GetType("System.Int32")) '2
        objTempTable.Columns.Add("lngRec", Type.GetType("System.Int32")) '3
        objTempTable.Columns.Add("lngFie", Type.GetType("System.Int32")) '4
        objTempTable.Columns.Add("strTxt", Type.GetType("System.String"))   '5
        objTempTable.Columns.Add("lngDat", Type.GetType("System.Object")) '6
        For i = 0 To 5
            myTempColumn(i) = objTempTable.Columns(i)
        Next
        objTempTable.PrimaryKey = myTempColumn

        Dim strIID As String = ""
        Try
            ' shtTmp is the output position each copy is inserted before. It moves up only when a
            ' copy is kept, so after a deletion the next copy lands in the same slot.
            Dim shtTmp As Short = tBookExcel.Worksheets.Count
            Dim shtMax As Short = cBookExcel.Worksheets.Count
            Dim shtWSheet As Short
            'Sheetの逆順ではなく、"+"から始まるSheetの逆順にする。
            Dim shtLastWSheet As Short = 0
            Dim intColCou As Integer
            Dim intRowCou As Integer
            Dim intCol As Integer
            Dim intRow As Integer
            Dim intEndCou As Integer
            Dim shtAfterSheet As Short = 0
            Dim intBreakRow As Integer
            Dim intBreakLine As Integer
            If shtMax > 1 Then
                ' shtLastWSheet is set, to the index just before the last sheet, only when there
                ' are at least two sheets and the last name starts with "+". For example, 4 sheets
                ' with the fourth named "+A" gives 3; otherwise it stays 0 and all "+" handling is
                ' skipped.
                If Left(cBookExcel.Worksheets(shtMax).Name, 1) = "+" Then
                    shtLastWSheet = shtMax - 1
                End If
            End If
            If shtLastWSheet > 0 And shtLastWSheet < shtMax Then
                wSheetExcel = cBookExcel.Worksheets(shtLastWSheet + 1)
                ' Pre-scan of the "+" sheet: commented cells go through E300OutChk until one
                ' yields a positive intEndCou or the cancel flag is set.
                If wSheetExcel.Comments.Count Then
                    For Each wRangeExcel In wSheetExcel.Range("A1").SpecialCells(-4144)
                        ' For a merged range only its top-left cell is handled. B2 in "$B$2:$D$3"
                        ' matches its own address "$B$2", while C2 in the same merge compares
                        ' "$B$2" with "$C$2" and is skipped.
                        If wRangeExcel.MergeCells = True Then
                            If Left(wRangeExcel.MergeArea.Address, _
                                    Len(wRangeExcel.Address)) = wRangeExcel.Address Then
                                If E300OutChk(Q000F, frm, wSheetExcel, wRangeExcel, _
                                              intEndCou, strException) = False Then
                                    E300Out = False
                                    Exit Function
                                End If
                            End If
                        Else
                            If E300OutChk(Q000F, frm, wSheetExcel, wRangeExcel, intEndCou, _
                                          strException) = False Then
                                E300Out = False
                                Exit Function
                            End If
                        End If
                        If intEndCou > 0 Then Exit For
                        If My.Settings.Q000F_CyuShi = True Then Exit For
                    Next
                End If
            End If

            If shtMax > 0 Or My.Settings.Q000F_CyuShi = False Then
                intColCou = 0
                intRowCou = 0
                Dim intSeq As Short = 1
                Dim intRtn As Short = -1
                Dim shtEndSheet As Short
                Dim shtUpdtTitle As Short
                Dim shtClearRow As Short
                Dim cBookExcelTmp As Object
                Dim intAfterTitle As Integer
                ' intSeq 1 advances to the next source sheet, and 3 means the last sheet has been
                ' reached. With intSeq 2, an index that no longer equals shtLastWSheet switches
                ' back to 1 without advancing, so that index is used as given. Each pass resets
                ' intRtn to 0, so another pass runs only if it is set back to -1.
                Do While intRtn = -1 And My.Settings.Q000F_CyuShi = False
                    Select Case intSeq
                        Case 1, 2
                            ' Trace with 3 source sheets, the third named "+": shtWSheet goes from
                            ' 0 to 1. After sheet 1, the code below sets shtWSheet to 3 and intRtn
                            ' to -1, so here 3 >= 3 selects intSeq 3 and the "+" sheet is copied
                            ' next.
                            If shtWSheet >= shtMax Then
                                intSeq = 3
                                shtWSheet = shtMax
                            Else
                                If shtLastWSheet > 0 And shtWSheet = shtLastWSheet Then
                                    intSeq = 2
                                    shtWSheet = shtLastWSheet
                                Else
                                    If intSeq = 2 Then
                                        intSeq = 1
                                    Else
                                        shtWSheet = shtWSheet + 1
                                    End If
                                End If
                            End If
                        Case 3
                    End Select
                    intRtn = 0
                    cBookExcelTmp = cBookExcel.Worksheets(shtWSheet)
                    ' Copy places the sheet before output sheet shtTmp, so the new copy takes
                    ' index shtTmp, which the next line picks up.
                    cBookExcelTmp.Copy(tBookExcel.Worksheets(shtTmp))
                    wSheetExcel = tBookExcel.Worksheets(shtTmp)
                    tBookExcel.Windows(1).DisplayGridlines = True
                    tBookExcel.Windows(1).DisplayHeadings = True
                    ModuB.Page_Set(byt010, wSheetExcel)
                    ' shtClearRow tells E300OutSub which pass is running: 0 while walking the
                    ' copy's comments, 1 while replaying objAfterTable rows.
                    shtClearRow = 0
                    objAfterTable.Clear()
                    If wSheetExcel.Comments.Count Then
                        For Each wRangeExcel In wSheetExcel.Range("A1").SpecialCells(-4144)
                            If wRangeExcel.MergeCells = True Then
                                If Left(wRangeExcel.MergeArea.Address, _
                                        Len(wRangeExcel.Address)) = wRangeExcel.Address Then
                                    If E300OutSub(Q000F, frm, wSheetExcel, wRangeExcel, _
                                                       objAfterTable, objAutoTable, objTempTable, _
                                                       intMode, shtWSheet, shtMax, shtAfterSheet, _
                                                       intRtn, intSeq, shtClearRow, intBreakLine, _
                                                       strIID, intColCou, intRowCou, intAfterTitle, _
                                                       shtEndSheet, shtUpdtTitle, intBreakRow, _
                                                       strException) = False Then
                                        E300Out = False
                                        Exit Function
                                    End If
                                End If
                            Else
                                If E300OutSub(Q000F, frm, wSheetExcel, wRangeExcel, _
                                                   objAfterTable, objAutoTable, objTempTable, _
                                                   intMode, shtWSheet, shtMax, shtAfterSheet, _
                                                   intRtn, intSeq, shtClearRow, intBreakLine, _
                                                   strIID, intColCou, intRowCou, intAfterTitle, _
                                                   shtEndSheet, shtUpdtTitle, intBreakRow, _
                                                   strException) = False Then
                                    E300Out = False
                                    Exit Function
                                End If
                            End If
                            If My.Settings.Q000F_CyuShi = True Then Exit For
                        Next
                    End If
                    If My.Settings.Q000F_CyuShi = False Then
                        shtClearRow = 1
                        ' Each stored row is turned back into a cell on the same copy by its row
                        ' and column, with strIID taken from the row before the call.
                        For Each myAfterRow As DataRowView In objAfterTable.DefaultView
                            strIID = myAfterRow.Row.Item("lngIID").ToString
                            intCol = myAfterRow.Row.Item("lngCol")
                            intRow = myAfterRow.Row.Item("lngRow")
                            wRangeExcel = wSheetExcel.Cells(intRow, intCol)
                            If E300OutSub(Q000F, frm, wSheetExcel, wRangeExcel, _
                                               objAfterTable, objAutoTable, objTempTable, _
                                               intMode, shtWSheet, shtMax, shtAfterSheet, _
                                               intRtn, intSeq, shtClearRow, intBreakLine, _
                                               strIID, intColCou, intRowCou, intAfterTitle, _
                                               shtEndSheet, shtUpdtTitle, intBreakRow, _
                                               strException) = False Then
                                E300Out = False
                                Exit Function
                            End If
                            If My.Settings.Q000F_CyuShi = True Then Exit For
                        Next myAfterRow
                        If My.Settings.Q000F_CyuShi = False Then
                            ' Runs once per copied sheet after both passes, receiving intRtn,
                            ' intSeq and intEndCou, which the branch below then reads.
                            If E300OutLst(Q000F, frm, wSheetExcel, wRangeExcel, objAutoTable, objTempTable, _
                                                        shtAfterSheet, intRtn, intSeq, intEndCou, _
                                                        strException) = True Then
                            Else
                                E300Out = False
                                Exit Function
                            End If
                            ' Applies to body sheets while a "+" sheet exists. The copy is deleted
                            ' when the rows before the break fit the end count and a page is
                            ' already kept: intBreakRow 20, intBreakLine 5 and intEndCou 14 give
                            ' 20-1-5 = 14 <= 14.
                            If intRtn = 0 And intSeq < 3 _
                            And shtLastWSheet > 0 Then
                                If intBreakRow - 1 - intBreakLine <= intEndCou _
                                And shtAfterSheet > 0 Then
                                    wSheetExcel.Delete()
                                Else
                                    ' Keeping a copy moves the insert position, counts the page
                                    ' and calls E300OutUpd with objAutoTable, and print mode 2
                                    ' also raises the settings page counter. Once the body index
                                    ' reaches shtLastWSheet, shtEndSheet records that page count.
                                    If My.Settings.PrintMode = 2 Then My.Settings.PrintPage += 1
                                    shtTmp = shtTmp + 1
                                    shtAfterSheet = shtAfterSheet + 1
                                    If shtWSheet >= shtLastWSheet Then shtEndSheet = shtAfterSheet
                                    If E300OutUpd(objAutoTable, strException) = True Then
                                    Else
                                        E300Out = False
                                        Exit Function
                                    End If
                                End If
                                ' shtLastWSheet + 1 equals shtMax, so the next pass selects intSeq
                                ' 3 and copies the "+" sheet.
                                If shtWSheet < shtMax Then
                                    intRtn = -1
                                    shtWSheet = shtLastWSheet + 1
                                End If
                            Else
                                ' The "+" sheet, or any sheet when no "+" sheet exists, is kept
                                ' here without the deletion test.
                                If My.Settings.PrintMode = 2 Then My.Settings.PrintPage += 1
                                shtTmp = shtTmp + 1
                                shtAfterSheet = shtAfterSheet + 1
                                If E300OutUpd(objAutoTable, strException) = True Then
                                Else
                                    E300Out = False
                                    Exit Function
                                End If
                            End If
                        End If
                    End If
                Loop
            End If
            ' PrintTitle rises once per call that reaches the end of the sheet loop without an
            ' error.
            My.Settings.PrintTitle += 1
        Catch ex As Exception
            ' Only exceptions are logged here; a False from a helper returns without logging in
            ' this method.
            GlobB.Log(1, ex.Message, EventLogEntryType.Error)
            strException = ex.Message
            Return False
        Finally
        End Try
        E300Out = True
    End Function
    ''' <summary>
    ''' Reads one cell's comment as colon-separated numeric codes and looks each up with
    ''' ModuB.Pro_Get for frm.lngMID. At the first code whose field is 40 and whose record is a
    ''' multiple of 1000, it sets lngEndCou from ModuB.PropertyArray; if no code matches, lngEndCou
    ''' keeps the caller's value.
    ''' </summary>
    Public Function E300OutChk(ByRef Q000F As Q000F, _
                               ByRef frm As Object, _
                               ByRef wSheetExcel As Object, _
                               ByRef wRangeExcel As Object, _
                               ByRef lngEndCou As Integer, _
                               ByRef strException As String) _
                               As Boolean
        Dim strComment As String
        Dim strComTmp As String
        Dim bytKub As Byte = Nothing
        Dim lngTbl As Integer
        Dim lngRec As Integer
        Dim lngFie As Integer
        Try
            strComment = wRangeExcel.Comment.Text
            ' "12:34" yields token "12" with "34" remaining; text without a colon becomes the only
            ' token.
            If 0 <> InStr(strComment, ":") Then
                strComTmp = Left(strComment, _
                                 InStr(strComment, ":") - 1)
                strComment = Mid(strComment, _
                                 InStr(strComment, ":") + 1)
            Else
                strComTmp = strComment
                strComment = ""
            End If
            ' An empty token ends the loop, so "12::34" stops after "12" and an empty comment
            ' reads nothing. A non-numeric token makes CInt throw, which is caught below and
            ' returns False.
            Do Until Len(strComTmp) <= 0
                Call ModuB.Pro_Get(frm.lngMID, CInt(strComTmp), bytKub, lngFie, lngRec, lngTbl)
                Select Case lngFie
                    Case 10
                    Case 30 To 38
                    Case 40
                        ' Record 2000 passes (2000 Mod 1000 = 0), while 2001 does not. A nonzero
                        ' element 5 is used as is. Otherwise elements 3 and 2 give an inclusive
                        ' span, so 10 and 3 give 10-3+1 = 8, and a zero element 3 gives 0.
                        If lngRec Mod 1000 > 0 Then
                        Else
                            If ModuB.PropertyArray(5).lngDat = 0 Then
                                If ModuB.PropertyArray(3).lngDat = 0 Then
                                    lngEndCou = 0
                                Else
                                    lngEndCou = ModuB.PropertyArray(3).lngDat - ModuB.PropertyArray(2).lngDat + 1
                                End If
                            Else
                                lngEndCou = ModuB.PropertyArray(5).lngDat
                            End If
                            ' Later codes in the same comment are not read once a match is found.
                            Exit Do
                        End If
                    Case 50
                End Select
                ' Splits off the next token the same way as before the loop.
                If 0 <> InStr(strComment, ":") Then
                    strComTmp = Left(strComment, _
                                     InStr(strComment, ":") - 1)
                    strComment = Mid(strComment, _
                                     InStr(strComment, ":") + 1)
                Else
                    strComTmp = strComment
                    strComment = ""
                End If
            Loop
        Catch ex As Exception
            GlobB.Log(1, ex.Message, EventLogEntryType.Error)
            strException = ex.Message
            Return False
        End Try
        E300OutChk = True
    End Function

End Module
