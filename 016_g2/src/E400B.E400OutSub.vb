' Fills one Excel cell of an output sheet from stored data, driven by a list of item IDs separated
' by colons. The list comes from the cell's own comment when intOutMode is 0, or from strAvn when
' it is 1. For each ID, Pro_Get and Get_Control give the item's coordinates and control kind, and
' tbl then chooses a path: a single-row query on table 10, a per-record query on tables 30 to 38,
' or, for tables 40, 50 and 51, either one detail-row query or a block layout step that moves the
' shared PropertyArray bounds and hands off to E400OutHyo, E400OutKaiZen or E400OutKaiHan.
' AfterTable, AutoTable and TempTable belong to the caller, and together with the ByRef values
' lngDelOld, lngDelNew, lngOutCou, intOutPou, intOutInd and X they carry positions, sizes and row
' counts from one call to the next. Any failure writes a numbered log entry, puts the message in
' strException and returns False.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Imports g2.ADODB_Processing

Partial Module E400B


    ''' <summary>
    ''' frm and the two Excel objects are late-bound. frm supplies lngMID, lngUID and intTool, and
    ''' wRangeExcel is the cell being filled. Every parameter is ByRef, so whatever this function
    ''' assigns to X, lngDelOld, lngDelNew, lngOutCou, intOutPou, intOutInd and strException is
    ''' visible to the caller afterwards. A later call with intPpr = 3 relies on the lngOutCou,
    ''' intOutPou and intOutInd that an earlier call left behind. A return of False always comes
    ''' with strException set.
    ''' </summary>
    Public Function E400OutSub(ByRef Q000F As Q000F, _
                               ByRef frm As Object, _
                               ByRef wSheetExcel As Object, _
                               ByRef wRangeExcel As Object, _
                               ByRef AfterTable As DataTable, _
                               ByRef AutoTable As DataTable, _
                               ByRef TempTable As DataTable, _
                               ByRef intMode As Short, _
                               ByRef intInd As Short, _
                               ByRef intindMax As Short, _
                               ByRef intPou As Short, _
                               ByRef intKou As Short, _
                               ByRef intPch As Short, _
                               ByRef intKch As Short, _
                               ByRef intPpr As Short, _
                               ByRef intKpr As Short, _
                               ByRef intOutMode As Short, _
                               ByRef lngMinCou As Integer, _
                               ByRef strAvn As String, _
                               ByRef lngDelOld As Integer, _
                               ByRef lngDelNew As Integer, _
                               ByRef lngOutCou As Integer, _
                               ByRef intOutPou As Short, _
                               ByRef intOutInd As Short, _
                               ByRef X As Integer, _
                               ByRef strException As String) As Boolean
        ' A single helper opens every query in the loop. Each branch closes its recordset in a
        ' Finally before the next ID is handled, so no more than one recordset is open at any
        ' time.
        Dim adoRST As New Recordset
        ' This is a one-element array because Open receives adoREC(0). After a successful Open,
        ' every read and the matching Close go through that same slot.
        Dim adoREC(0) As ADODB.Recordset
        ' Seven-part search key for AutoTable.Rows.Find. Rows.Find matches the values against the
        ' primary key columns in order, and the slots are filled in the same order as the columns
        ' of a new AutoTable row: lngMID, bytKub, lngTbl, lngRec, lngFie, strTx0, strTx1.
        Dim objAut(6) As Object
        ' Six-part search key for TempTable.Rows.Find. It uses the same order as a new TempTable
        ' row: lngMID, bytKub, lngTbl, lngRec, lngFie, strTxt.
        Dim objTmp(5) As Object
        Try

            ' Only the table 10 branch sets this flag, when PrintComment is on for fields 3020,
            ' 3021 or 6021. After the loop, in mode 0, the flag decides whether the cell comment
            ' is replaced by the running count or deleted.
            Dim I_Comment As Boolean

            ' The first VSE control shows its Tag text and then the current cell's text on a new
            ' line, and this happens before any data is written.
            Q000F.VSE(0).Text = Q000F.VSE(0).Tag & vbCr & wRangeExcel.Text

            ' strAva holds the part of the ID list that has not been consumed yet.
            Dim strAva As String = ""
            ' Any intOutMode other than 0 or 1 leaves strAva empty. In that case the loop below
            ' never runs and the function returns True without changing the cell.
            Select Case intOutMode
                Case 0
                    ' If the cell has no comment, Excel's Comment is Nothing and reading its Text
                    ' throws. The outer Catch turns that into log entry 9 and a return of False.
                    strAva = wRangeExcel.Comment.Text
                Case 1
                    strAva = strAvn
            End Select
            Dim strAri As String
            ' The first ID is split off before the loop. For example, "12:34" gives strAri "12"
            ' and strAva "34", while "12" alone gives strAri "12" and strAva "".
            If InStr(strAva, ":") <> 0 Then
                strAri = Left(strAva, InStr(strAva, ":") - 1)
                strAva = Mid(strAva, InStr(strAva, ":") + 1)
            Else
                strAri = strAva
                strAva = ""
            End If
            ' The loop ends at the first empty token. "12::34" handles only 12, and a trailing
            ' colon as in "12:" ends the loop after 12 without error.
            Do While Len(strAri) > 0
                Dim tin As Byte
                Dim tbl As Integer, rec As Integer, fld As Integer
                ' tin, tbl, rec and fld are read afterwards as the item's coordinates for the
                ' frm.lngMID context. CInt on an ID that is not numeric throws and ends the whole
                ' call through the outer Catch.
                Call Pro_Get(frm.lngMID, CInt(strAri), tin, tbl, rec, fld)
                ' The control kind returned here decides two things: whether the cell position
                ' goes into AfterTable, and how a value from tables 30 to 40 is written.
                Dim strCtl As String = Get_Control(tin, tbl, rec, fld)
                Select Case strCtl
                    ' For these three control kinds in mode 0, the ID and the cell position always
                    ' go into AfterTable, whatever PropertyArray(9) holds. Mode 1 records nothing.
                    Case "checkbox", "combo", "ole_command"
                        Select Case intOutMode
                            Case 0
                                Dim intCol As Integer = wRangeExcel.Column
                                Dim intRow As Integer = wRangeExcel.Row
                                Dim R_NewALT As DataRow
                                R_NewALT = AfterTable.NewRow
                                ' AfterTable stores the ID as a Long together with the sheet
                                ' column and row of the cell it was found in.
                                R_NewALT("lngIID") = CLng(strAri)
                                R_NewALT("lngCol") = intCol
                                R_NewALT("lngRow") = intRow
                                AfterTable.Rows.Add(R_NewALT)
                                Select Case strCtl
                                    Case "checkbox", "combo"
                                        ' Setting tbl to -1 makes the dispatch below skip all
                                        ' database work for a checkbox or combo in mode 0, so only
                                        ' its position is recorded. An ole_command keeps its tbl,
                                        ' but its data paths below also do nothing in mode 0.
                                        tbl = -1
                                End Select
                            Case 1
                        End Select
                    Case Else
                        ' For every other control kind, positions are recorded only when
                        ' PropertyArray(9).lngDat is -1 and intOutMode is 0. A value of 0, or any
                        ' other value, records nothing.
                        Select Case PropertyArray(9).lngDat
                            Case 0
                            Case -1
                                Select Case intOutMode
                                    Case 0
                                        Dim intCol As Integer = wRangeExcel.Column
                                        Dim intRow As Integer = wRangeExcel.Row
                                        Dim R_NewALT As DataRow
                                        R_NewALT = AfterTable.NewRow
                                        R_NewALT("lngIID") = CLng(strAri)
                                        R_NewALT("lngCol") = intCol
                                        R_NewALT("lngRow") = intRow
                                        AfterTable.Rows.Add(R_NewALT)
                                    Case 1
                                End Select
                        End Select
                End Select
                ' tbl decides which query, if any, feeds the cell. Values not listed, including
                ' -1, leave the cell unchanged and move on to the next ID.
                Select Case tbl
                    Case -1
                    ' Table 10 keeps one row per frm context, so the filter below has no record
                    ' key. rec is used here only by Value_Set.
                    Case 10

                        Dim strCOM As String
                        Dim strVal As Object
                        Dim strSQL As String
                        ' The table name is "t_" followed by tbl padded to four digits, so 10
                        ' becomes "t_0010".
                        strCOM = "t_" & VB6.Format(tbl, "0000")
                        strSQL = SQL_SELECT_FROM(strCOM)
                        ' The + binds tighter than &, so 20 is added to frm.intTool before the
                        ' number is appended. With intTool 3 the text reads "tin000 = 23".
                        strSQL = strSQL & " WHERE tin000 = " & frm.intTool + 20
                        strSQL = strSQL & " AND int000 = " & frm.lngUID
                        strSQL = strSQL & " AND int001 = " & frm.lngMID
                        ' If Open fails, log entry 2 is written as a warning, the helper's
                        ' Exception text goes into strException, and the function returns False.
                        If adoRST.Open(My.Settings.ADODB_ConnectionClass, adoREC(0), strSQL) Then
                            Try

                                ' When the result is empty, the cell keeps whatever it held,
                                ' unlike a DBNull field, which blanks the cell.
                                If adoREC(0).BOF = False And adoREC(0).EOF = False Then

                                    ' fld \ 1000 picks the column prefix and fld Mod 1000 the
                                    ' three-digit suffix. For fld 3020: 3020 \ 1000 + 1 = 4
                                    ' selects "sin", and 3020 Mod 1000 = 20 gives "020", so the
                                    ' column is "sin020". The prefix list has nine entries, so fld
                                    ' \ 1000 must be 0 to 8.
                                    strCOM = Choose(fld \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(fld Mod 1000, "000")
                                    If IsDBNull(adoREC(0).Fields(strCOM).Value) = False Then

                                        ' Value_Set turns the raw field value into what the cell
                                        ' shows, using the item's four coordinates.
                                        strVal = Value_Set(tin, tbl, rec, fld, adoREC(0).Fields(strCOM).Value)

                                        ' Fields 3020, 3021 and 6021 ("sin020", "sin021" and
                                        ' "vch021") follow the PrintOut and PrintMode settings and
                                        ' may add a comment. Every other field is written as
                                        ' Value_Set returned it.
                                        Select Case fld
                                            Case 3020
                                                ' A nonzero PrintOut blanks this field whatever
                                                ' PrintMode says.
                                                If My.Settings.PrintOut = 0 Then
                                                    Select Case My.Settings.PrintMode
                                                        ' With PrintMode 0 or 1 the value is shown as
                                                        ' stored. With PrintMode 2 intPou is added, so a
                                                        ' stored 5 on intPou 2 shows 7. Any other PrintMode
                                                        ' leaves the cell unchanged.
                                                        Case 0, 1
                                                            wRangeExcel.Value = strVal
                                                        Case 2
                                                            wRangeExcel.Value = strVal + intPou
                                                    End Select
                                                Else
                                                    wRangeExcel.Value = ""
                                                End If

                                                ' Each comment-producing field on any cell raises
                                                ' the shared PrintComment_Count by one. That count
                                                ' is what the cell comment shows at the end, so the
                                                ' number depends on how many such fields came
                                                ' before, across all calls.
                                                If My.Settings.PrintComment Then
                                                    I_Comment = True
                                                    My.Settings.PrintComment_Count += 1
                                                    ' E900Com receives the field number, so fields 3020,
                                                    ' 3021 and 6021 each pass their own code along with
                                                    ' the ID text strAri.
                                                    Call E900Com(frm, 3020, wSheetExcel, wRangeExcel, strAri)
                                                End If

                                            ' For field 3021 the offset rules are the reverse of
                                            ' those for 3020: PrintMode 0 always adds intPou, 1
                                            ' adds it only in some cases, and 2 blanks the cell.
                                            Case 3021

                                                If My.Settings.PrintOut = 0 Then
                                                    Select Case My.Settings.PrintMode
                                                        Case 0
                                                            wRangeExcel.Value = strVal + intPou

                                                        Case 1
                                                            ' Under PrintMode 1 a value appears only when intPou
                                                            ' is positive or intPch is -1. With intPou 0 and
                                                            ' intPch 0 the cell is blanked.
                                                            If intPou > 0 Then
                                                                wRangeExcel.Value = strVal + intPou
                                                            ElseIf intPch = -1 Then
                                                                wRangeExcel.Value = strVal + intPou
                                                            Else
                                                                wRangeExcel.Value = ""
                                                            End If

                                                        Case 2
                                                            wRangeExcel.Value = ""
                                                    End Select
                                                Else
                                                    wRangeExcel.Value = ""

                                                End If

                                                If My.Settings.PrintComment Then
                                                    I_Comment = True
                                                    My.Settings.PrintComment_Count += 1
                                                    Call E900Com(frm, 3021, wSheetExcel, wRangeExcel, strAri)
                                                End If

                                            ' Field 6021 ("vch021") shows the value as stored,
                                            ' with no intPou added, under the same PrintMode 1
                                            ' rule on intPou and intPch.
                                            Case 6021

                                                If My.Settings.PrintOut = 0 Then
                                                    Select Case My.Settings.PrintMode
                                                        Case 0
                                                            wRangeExcel.Value = strVal
                                                        Case 1
                                                            If intPou > 0 Then
                                                                wRangeExcel.Value = strVal
                                                            ElseIf intPch = -1 Then
                                                                wRangeExcel.Value = strVal
                                                            Else
                                                                wRangeExcel.Value = ""
                                                            End If
                                                        Case 2
                                                            wRangeExcel.Value = ""

                                                    End Select
                                                Else
                                                    wRangeExcel.Value = ""

                                                End If

                                                If My.Settings.PrintComment Then
                                                    I_Comment = True
                                                    My.Settings.PrintComment_Count += 1
                                                    Call E900Com(frm, 6021, wSheetExcel, wRangeExcel, strAri)
                                                End If
                                            ' Fields other than the three above ignore PrintOut
                                            ' and PrintMode entirely.
                                            Case Else
                                                wRangeExcel.Value = strVal
                                        End Select
                                    Else
                                        wRangeExcel.Value = ""
                                    End If
                                End If
                            Catch ex As Exception
                                Log(1, ex.Message, EventLogEntryType.Error)
                                strException = ex.Message
                                Return False
                            Finally
                                ' This runs on every path out of the Try, including the Return
                                ' statements, so the reused helper never carries an open recordset
                                ' into the next ID.
                                adoRST.Close(adoREC(0))
                            End Try
                        Else
                            ' Open reports failure by returning False instead of throwing, and its
                            ' Exception property carries the text that is logged and returned.
                            Log(2, adoRST.Exception, EventLogEntryType.Warning)
                            strException = adoRST.Exception
                            Return False
                        End If

                    ' Tables 30 to 38 hold one row per record. In addition to the context filter,
                    ' the query matches tin001 to tin and int001 to rec.
                    Case 30 To 38

                        Dim strCOM As String
                        Dim strVal As Object
                        Dim strSQL As String
                        strCOM = "t_" & VB6.Format(tbl, "0000")
                        strSQL = SQL_SELECT_FROM(strCOM)
                        strSQL = strSQL & " WHERE tin000 = " & frm.intTool + 20
                        strSQL = strSQL & " AND int000 = " & frm.lngUID
                        strSQL = strSQL & " AND tin001 = " & tin
                        strSQL = strSQL & " AND int001 = " & rec
                        If adoRST.Open(My.Settings.ADODB_ConnectionClass, adoREC(0), strSQL) Then
                            Try

                                If adoREC(0).BOF = False And adoREC(0).EOF = False Then
                                    strCOM = Choose(fld \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(fld Mod 1000, "000")
                                    ' For these tables the control kind from Get_Control, not the
                                    ' field number, decides how the value reaches the sheet.
                                    Select Case strCtl
                                        Case "checkbox", "combo"
                                            Dim intCol As Integer = wRangeExcel.Column
                                            Dim intRow As Integer = wRangeExcel.Row
                                            ' Out_tin receives the raw field value, which may be
                                            ' DBNull, along with the cell's column and row. Its
                                            ' False result is passed straight up, and the
                                            ' strException it filled is kept.
                                            If Out_tin(frm, _
                                                       adoREC(0).Fields(strCOM).Value, _
                                                       tin, tbl, rec, fld, _
                                                       wSheetExcel, wRangeExcel, intCol, intRow, strException) = False Then
                                                Return False
                                            End If
                                        Case "ole_command"
                                            Dim intCol As Integer = wRangeExcel.Column
                                            Dim intRow As Integer = wRangeExcel.Row
                                            ' An ole_command field is written only in mode 1,
                                            ' through Out_ima. In mode 0 the cell is left as it
                                            ' is.
                                            Select Case intOutMode
                                                Case 0
                                                Case 1
                                                    If Out_ima(frm, _
                                                               adoREC(0).Fields(strCOM).Value, _
                                                               tin, tbl, rec, fld, _
                                                               wSheetExcel, wRangeExcel, intCol, intRow, strException) = False Then
                                                        Return False
                                                    End If
                                            End Select

                                        Case Else
                                            ' A DBNull field becomes an empty string, so the cell
                                            ' is cleared rather than left with old content.
                                            If IsDBNull(adoREC(0).Fields(strCOM).Value) = False Then
                                                strVal = Value_Set(tin, tbl, rec, fld, adoREC(0).Fields(strCOM).Value)
                                            Else
                                                strVal = ""
                                            End If
                                            ' The value is written before the emptiness check, so
                                            ' an empty result always clears the cell in both
                                            ' modes.
                                            wRangeExcel.Value = strVal
                                            ' Only in mode 1 does an empty value go on to
                                            ' Out_null, which receives the cell's position. In
                                            ' mode 0 the cleared cell is the whole result.
                                            If Len(strVal) = 0 Then
                                                Dim intCol As Integer = wRangeExcel.Column
                                                Dim intRow As Integer = wRangeExcel.Row
                                                Select Case intOutMode
                                                    Case 0
                                                    Case 1
                                                        If Out_null(wSheetExcel, wRangeExcel, intCol, intRow, strException) = False Then
                                                            Return False
                                                        End If
                                                End Select
                                            End If
                                    End Select
                                End If
                            Catch ex As Exception
                                Log(3, ex.Message, EventLogEntryType.Error)
                                strException = ex.Message
                                Return False
                            Finally
                                adoRST.Close(adoREC(0))
                            End Try
                        Else
                            Log(4, adoRST.Exception, EventLogEntryType.Warning)
                            strException = adoRST.Exception
                            Return False
                        End If

                    ' Table 40 has two shapes. A rec with a nonzero last three digits points to
                    ' one detail row. Otherwise rec names a block, and the cell anchors a repeated
                    ' layout.
                    Case 40

                        ' For example, rec 3007 gives 7, a detail row, while rec 3000 gives 0,
                        ' which leads to the block branch below. A negative rec also goes to the
                        ' block branch, because its Mod is not above zero.
                        If rec Mod 1000 > 0 Then
                            Dim strCOM As String
                            Dim strVal As Object
                            Dim strSQL As String

                            ' Fields in the 5000 range are read from a sibling table. (tbl \ 10) *
                            ' 10 + 5 turns 40 into 45, so the query runs on "t_0045" instead of
                            ' "t_0040".
                            Select Case fld \ 1000
                                Case 5
                                    strCOM = "t_" & VB6.Format((tbl \ 10) * 10 + 5, "0000")
                                    strSQL = SQL_SELECT_FROM(strCOM)
                                Case Else
                                    strCOM = "t_" & VB6.Format(tbl, "0000")
                                    strSQL = SQL_SELECT_FROM(strCOM)
                            End Select

                            strSQL = strSQL & " WHERE tin000 = " & frm.intTool + 20
                            strSQL = strSQL & " AND int000 = " & frm.lngUID
                            strSQL = strSQL & " AND tin001 = " & tin
                            ' rec is split into a block part and a row part. For rec 3007 the
                            ' filter becomes int001 = 3000 and int002 = 7.
                            strSQL = strSQL & " AND int001 = " & (rec \ 1000) * 1000
                            strSQL = strSQL & " AND int002 = " & rec Mod 1000
                            If adoRST.Open(My.Settings.ADODB_ConnectionClass, adoREC(0), strSQL) Then
                                Try

                                    If adoREC(0).BOF = False And adoREC(0).EOF = False Then

                                        strCOM = Choose(fld \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(fld Mod 1000, "000")

                                        ' Here the field range, not the control kind, chooses the
                                        ' writer: range 0 ("tin" columns) goes to Out_tin, range 5
                                        ' ("ima" columns) goes to Out_ima in mode 1 only, and
                                        ' every other range writes a plain value.
                                        Select Case fld \ 1000
                                            Case 0
                                                Dim intCol As Integer = wRangeExcel.Column
                                                Dim intRow As Integer = wRangeExcel.Row
                                                If Out_tin(frm, _
                                                           adoREC(0).Fields(strCOM).Value, _
                                                           tin, tbl, rec, fld, _
                                                           wSheetExcel, wRangeExcel, intCol, intRow, strException) = False Then
                                                    Return False
                                                End If
                                            Case 5
                                                Dim intCol As Integer = wRangeExcel.Column
                                                Dim intRow As Integer = wRangeExcel.Row
                                                Select Case intOutMode
                                                    Case 0
                                                    Case 1
                                                        If Out_ima(frm, _
                                                                   adoREC(0).Fields(strCOM).Value, _
                                                                   tin, tbl, rec, fld, _
                                                                   wSheetExcel, wRangeExcel, intCol, intRow, strException) = False Then
                                                            Return False
                                                        End If
                                                End Select
                                            Case Else
                                                If IsDBNull(adoREC(0).Fields(strCOM).Value) = False Then
                                                    strVal = Value_Set(tin, tbl, rec, fld, adoREC(0).Fields(strCOM).Value)
                                                Else
                                                    strVal = ""
                                                End If

                                                wRangeExcel.Value = strVal
                                                If Len(strVal) = 0 Then
                                                    Dim intCol As Integer = wRangeExcel.Column
                                                    Dim intRow As Integer = wRangeExcel.Row
                                                    Select Case intOutMode
                                                        Case 0
                                                        Case 1
                                                            If Out_null(wSheetExcel, wRangeExcel, intCol, intRow, strException) = False Then
                                                                Return False
                                                            End If
                                                    End Select
                                                End If
                                        End Select
                                    End If
                                Catch ex As Exception
                                    Log(5, ex.Message, EventLogEntryType.Error)
                                    strException = ex.Message
                                    Return False
                                Finally
                                    adoRST.Close(adoREC(0))
                                End Try
                            Else
                                Log(6, adoRST.Exception, EventLogEntryType.Warning)
                                strException = adoRST.Exception
                                Return False
                            End If

                        Else
                            ' This is the block branch. The current cell anchors a repeated
                            ' layout, and its geometry is stored in AutoTable and TempTable so
                            ' later calls for the same block can use it.
                            Dim strCOM As String
                            strCOM = Choose(fld \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(fld Mod 1000, "000")
                            Dim intCol As Integer = wRangeExcel.Column
                            Dim intRow As Integer = wRangeExcel.Row
                            Dim R_Aut As DataRow
                            Dim R_Tmp As DataRow

                            ' Integer And Boolean is a bitwise And, with True as -1. The test
                            ' passes when PropertyArray(6).lngDat \ 1000 is nonzero and
                            ' PropertyArray(3).lngDat is above zero. For example, 2500 gives 2,
                            ' and 2 And -1 = 2, which is true. A value of 999 gives 0, which
                            ' fails.
                            If PropertyArray(6).lngDat \ 1000 And PropertyArray(3).lngDat > 0 Then
                                ' Each page number intPou gets its own "cell" row for this block,
                                ' keyed by intPou as text.
                                objAut(0) = frm.lngMID
                                objAut(1) = tin
                                objAut(2) = tbl
                                objAut(3) = rec
                                objAut(4) = 0
                                objAut(5) = "cell"
                                objAut(6) = intPou.ToString
                                R_Aut = AutoTable.Rows.Find(objAut)
                                ' The size is captured only the first time a page's anchor is
                                ' seen. Later calls for the same key keep the stored height or
                                ' width even if the sheet has changed since.
                                If R_Aut Is Nothing Then
                                    Dim R_NewAUT As DataRow
                                    R_NewAUT = AutoTable.NewRow
                                    R_NewAUT("lngMID") = frm.lngMID
                                    R_NewAUT("bytKub") = tin
                                    R_NewAUT("lngTbl") = tbl
                                    R_NewAUT("lngRec") = rec
                                    R_NewAUT("lngFie") = 0
                                    R_NewAUT("strTx0") = "cell"
                                    R_NewAUT("strTx1") = intPou.ToString
                                    ' PropertyArray(1).lngDat chooses the axis: 0 stores height, 1
                                    ' stores width. Any other value adds the row with lngDat left
                                    ' unset.
                                    Select Case PropertyArray(1).lngDat
                                        Case 0
                                            Dim sngHei As Single
                                            If wSheetExcel.Cells(intRow, intCol).MergeCells = True Then
                                                Dim strAdr As String = wSheetExcel.Cells(intRow, intCol).MergeArea.Address
                                                sngHei = 0
                                                Dim lngRow As Integer = intRow
                                                ' For a merged cell, the loop steps downward from the
                                                ' anchor, the top row of its merge area, while the
                                                ' cell below still belongs to the same merge area.
                                                Do While wSheetExcel.Cells(lngRow, intCol).MergeArea.Address = strAdr
                                                    ' Heights add up row by row. A merge area spanning
                                                    ' rows 5 to 7 with heights 15, 15 and 20 stores 50.
                                                    sngHei = sngHei + wSheetExcel.Rows(lngRow).RowHeight
                                                    lngRow = lngRow + 1
                                                    ' The loop also stops when the next cell down is not
                                                    ' merged at all, so a merge area running to the last
                                                    ' row cannot go past it.
                                                    If wSheetExcel.Cells(lngRow, intCol).MergeCells = False Then Exit Do
                                                Loop
                                            Else
                                                sngHei = wSheetExcel.Rows(intRow).RowHeight
                                            End If
                                            R_NewAUT("lngDat") = sngHei
                                        Case 1
                                            Dim sngWid As Single
                                            If wSheetExcel.Cells(intRow, intCol).MergeCells = True Then
                                                Dim strAdr As String = wSheetExcel.Cells(intRow, intCol).MergeArea.Address
                                                sngWid = 0
                                                Dim lngCol As Integer = intCol
                                                ' This mirrors the height loop across columns.
                                                ' Column widths are added left to right while the
                                                ' cells stay in the same merge area, so a merge of
                                                ' widths 8.43 and 10 stores 18.43.
                                                Do While wSheetExcel.Cells(intRow, lngCol).MergeArea.Address = strAdr
                                                    sngWid = sngWid + wSheetExcel.Columns(lngCol).ColumnWidth
                                                    lngCol = lngCol + 1
                                                    If wSheetExcel.Cells(intRow, lngCol).MergeCells = False Then Exit Do
                                                Loop
                                            Else
                                                ' An unmerged cell stores just its own column's
                                                ' width.
                                                sngWid = wSheetExcel.Columns(intCol).ColumnWidth
                                            End If
                                            R_NewAUT("lngDat") = sngWid
                                    End Select
                                    AutoTable.Rows.Add(R_NewAUT)
                                End If

                                ' The TempTable row keyed by the ID text remembers where this ID
                                ' was last found, the column or the row depending on the axis.
                                ' Unlike the "cell" row it is overwritten on every call.
                                objTmp(0) = frm.lngMID
                                objTmp(1) = tin
                                objTmp(2) = tbl
                                objTmp(3) = rec
                                objTmp(4) = 0
                                objTmp(5) = strAri
                                R_Tmp = TempTable.Rows.Find(objTmp)
                                If R_Tmp Is Nothing Then
                                    Dim R_NewTMP As DataRow
                                    R_NewTMP = TempTable.NewRow
                                    R_NewTMP("lngMID") = frm.lngMID
                                    R_NewTMP("bytKub") = tin
                                    R_NewTMP("lngTbl") = tbl
                                    R_NewTMP("lngRec") = rec
                                    R_NewTMP("lngFie") = 0
                                    R_NewTMP("strTxt") = strAri
                                    Select Case PropertyArray(1).lngDat
                                        Case 0
                                            R_NewTMP("lngDat") = intCol
                                        Case 1
                                            R_NewTMP("lngDat") = intRow
                                    End Select
                                    TempTable.Rows.Add(R_NewTMP)
                                Else
                                    R_Tmp.BeginEdit()
                                    Select Case PropertyArray(1).lngDat
                                        Case 0
                                            R_Tmp("lngDat") = intCol
                                        Case 1
                                            R_Tmp("lngDat") = intRow
                                    End Select
                                    R_Tmp.EndEdit()
                                End If

                                ' Reads the "Size"/"Old" adjustment stored earlier for this block.
                                ' A missing row counts as 0, so the bound arithmetic below works
                                ' on the first call too.
                                objAut(0) = frm.lngMID
                                objAut(1) = tin
                                objAut(2) = tbl
                                objAut(3) = rec
                                objAut(4) = 0
                                objAut(5) = "Size"
                                objAut(6) = "Old"
                                R_Aut = AutoTable.Rows.Find(objAut)
                                If R_Aut Is Nothing Then
                                    lngDelOld = 0
                                Else
                                    lngDelOld = R_Aut("lngDat")
                                End If

                                ' "Size"/"New" is read the same way. The block step below writes
                                ' it back after the output call, so its value links successive
                                ' calls.
                                objAut(0) = frm.lngMID
                                objAut(1) = tin
                                objAut(2) = tbl
                                objAut(3) = rec
                                objAut(4) = 0
                                objAut(5) = "Size"
                                objAut(6) = "New"
                                R_Aut = AutoTable.Rows.Find(objAut)
                                If R_Aut Is Nothing Then
                                    lngDelNew = 0
                                Else
                                    lngDelNew = R_Aut("lngDat")
                                End If
                            End If

                            ' intPpr picks how the bounds in PropertyArray(2) and (3) move for
                            ' this page. Any value other than 1, 2 or 3 leaves the bounds and X as
                            ' they came.
                            Select Case intPpr
                                Case 1
                                    Select Case intInd
                                        Case 1
                                            ' On the first index only the upper bound drops by
                                            ' lngDelNew. The lower bound stays as it came.
                                            PropertyArray(3).lngDat = PropertyArray(3).lngDat - lngDelNew
                                        Case Else
                                            ' X is cleared here, so the + X terms below add
                                            ' nothing, and the caller receives 0 in X.
                                            X = 0
                                            ' For example, with PropertyArray(2) at 10,
                                            ' PropertyArray(3) at 19, lngDelOld 2 and lngDelNew 3,
                                            ' the bounds become 8 and 14, and lngOutCou below
                                            ' becomes 7.
                                            PropertyArray(2).lngDat = PropertyArray(2).lngDat - lngDelOld + X
                                            PropertyArray(3).lngDat = PropertyArray(3).lngDat - lngDelOld + X - lngDelNew
                                    End Select

                                    ' lngOutCou is the inclusive height of the range after
                                    ' adjustment, and it is kept in the ByRef parameter for a
                                    ' later intPpr 3 call.
                                    lngOutCou = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1

                                    ' The page and index that produced lngOutCou are saved as
                                    ' well, because intPpr 3 measures its offset from them.
                                    intOutPou = intPou
                                    intOutInd = intInd

                                Case 2

                                    ' The step X is PropertyArray(5) when that is nonzero.
                                    ' Otherwise X is the current inclusive span, or 0 when the
                                    ' upper bound is 0.
                                    If PropertyArray(5).lngDat = 0 Then
                                        If PropertyArray(3).lngDat = 0 Then
                                            X = 0
                                        Else
                                            X = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                        End If
                                    Else
                                        X = PropertyArray(5).lngDat
                                    End If

                                    ' Both bounds shift by X once for each step from intInd - 1 up
                                    ' to intPou. With bounds 1 and 10, PropertyArray(5) 0 and no
                                    ' deltas, X is 10, and intPou 3 with intInd 2 moves them to 21
                                    ' and 30.
                                    PropertyArray(2).lngDat = PropertyArray(2).lngDat - lngDelOld + X * (intPou - (intInd - 1))
                                    PropertyArray(3).lngDat = PropertyArray(3).lngDat - lngDelOld + X * (intPou - (intInd - 1)) - lngDelNew

                                    lngOutCou = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                    intOutPou = intPou
                                    intOutInd = intInd

                                ' Case 3 continues from an earlier intPpr 1 or 2 call. It uses
                                ' that call's lngOutCou, intOutPou and intOutInd, and leaves all
                                ' three unchanged.
                                Case 3

                                    If PropertyArray(5).lngDat = 0 Then
                                        If PropertyArray(3).lngDat = 0 Then
                                            X = 0
                                        Else
                                            X = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                        End If
                                    Else
                                        X = PropertyArray(5).lngDat
                                    End If

                                    PropertyArray(2).lngDat = PropertyArray(2).lngDat - lngDelOld
                                    ' First the earlier pages are skipped using the earlier span,
                                    ' then the pages since intOutPou are skipped using X. With
                                    ' lngOutCou 5, intOutPou 2, intOutInd 1, X 8 and intPou 4, the
                                    ' lower bound moves by 10 + 16 = 26.
                                    PropertyArray(2).lngDat = PropertyArray(2).lngDat + lngOutCou * (intOutPou - (intOutInd - 1))
                                    PropertyArray(2).lngDat = PropertyArray(2).lngDat + X * (intPou - intOutPou)

                                    PropertyArray(3).lngDat = PropertyArray(3).lngDat - lngDelOld
                                    PropertyArray(3).lngDat = PropertyArray(3).lngDat + lngOutCou * (intOutPou - (intOutInd - 1))
                                    PropertyArray(3).lngDat = PropertyArray(3).lngDat + X * (intPou - intOutPou) - lngDelNew

                            End Select
                            ' The output call runs after the bounds and X are set, so E400OutHyo
                            ' sees the adjusted PropertyArray range. Its False result is passed
                            ' straight up with its strException.
                            If E400OutHyo(Q000F, _
                                          frm, wSheetExcel, wRangeExcel, _
                                          AfterTable, AutoTable, TempTable, _
                                          intMode, tin, tbl, rec, fld, intCol, intRow, _
                                          intPch, intKch, intOutMode, intPou, intKou, lngDelNew, X, lngMinCou, strException) = False Then
                                Return False
                            End If

                            ' The same test is evaluated again after the output call, so what
                            ' PropertyArray(3) holds now decides whether the new size and row
                            ' count are stored.
                            If PropertyArray(6).lngDat \ 1000 And PropertyArray(3).lngDat > 0 Then
                                objAut(0) = frm.lngMID
                                objAut(1) = tin
                                objAut(2) = tbl
                                objAut(3) = rec
                                objAut(4) = 0
                                objAut(5) = "Size"
                                objAut(6) = "New"
                                R_Aut = AutoTable.Rows.Find(objAut)
                                If R_Aut Is Nothing Then
                                    Dim R_NewAUT As DataRow
                                    R_NewAUT = AutoTable.NewRow
                                    R_NewAUT("lngMID") = frm.lngMID
                                    R_NewAUT("bytKub") = tin
                                    R_NewAUT("lngTbl") = tbl
                                    R_NewAUT("lngRec") = rec
                                    R_NewAUT("lngFie") = 0
                                    R_NewAUT("strTx0") = "Size"
                                    R_NewAUT("strTx1") = "New"
                                    ' Whatever lngDelNew holds after the output call is stored,
                                    ' and the next call reads it back as the "Size"/"New"
                                    ' adjustment.
                                    R_NewAUT("lngDat") = lngDelNew
                                    AutoTable.Rows.Add(R_NewAUT)
                                Else
                                    R_Aut.BeginEdit()
                                    R_Aut("lngDat") = lngDelNew
                                    R_Aut.EndEdit()
                                End If

                                ' The "Rows" entry keeps the block's current inclusive row count.
                                ' With bounds 21 and 30 it stores 10.
                                objTmp(0) = frm.lngMID
                                objTmp(1) = tin
                                objTmp(2) = tbl
                                objTmp(3) = rec
                                objTmp(4) = 0
                                objTmp(5) = "Rows"
                                R_Tmp = TempTable.Rows.Find(objTmp)
                                If R_Tmp Is Nothing Then
                                    Dim R_NewTMP As DataRow
                                    R_NewTMP = TempTable.NewRow
                                    R_NewTMP("lngMID") = frm.lngMID
                                    R_NewTMP("bytKub") = tin
                                    R_NewTMP("lngTbl") = tbl
                                    R_NewTMP("lngRec") = rec
                                    R_NewTMP("lngFie") = 0
                                    R_NewTMP("strTxt") = "Rows"
                                    R_NewTMP("lngDat") = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                    TempTable.Rows.Add(R_NewTMP)
                                Else
                                    R_Tmp.BeginEdit()
                                    R_Tmp("lngDat") = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                    R_Tmp.EndEdit()
                                End If
                            End If
                        End If

                    ' Tables 50 and 51 follow the same two shapes as table 40. The difference is
                    ' that the block branch picks among three output routines and files its
                    ' AutoTable entries under one shared table number.
                    Case 50, 51

                        ' The detail-row path below matches table 40's exactly: the same sibling
                        ' table for the 5000 range, the same split of rec into int001 and int002,
                        ' and the same writers chosen by field range.
                        If rec Mod 1000 > 0 Then
                            Dim strCOM As String
                            Dim strVal As Object
                            Dim strSQL As String

                            Select Case fld \ 1000
                                Case 5
                                    strCOM = "t_" & VB6.Format((tbl \ 10) * 10 + 5, "0000")
                                    strSQL = SQL_SELECT_FROM(strCOM)
                                Case Else
                                    strCOM = "t_" & VB6.Format(tbl, "0000")
                                    strSQL = SQL_SELECT_FROM(strCOM)
                            End Select

                            strSQL = strSQL & " WHERE tin000 = " & frm.intTool + 20
                            strSQL = strSQL & " AND int000 = " & frm.lngUID
                            strSQL = strSQL & " AND tin001 = " & tin
                            strSQL = strSQL & " AND int001 = " & (rec \ 1000) * 1000
                            strSQL = strSQL & " AND int002 = " & rec Mod 1000
                            If adoRST.Open(My.Settings.ADODB_ConnectionClass, adoREC(0), strSQL) Then
                                Try

                                    If adoREC(0).BOF = False And adoREC(0).EOF = False Then

                                        strCOM = Choose(fld \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(fld Mod 1000, "000")

                                        Select Case fld \ 1000
                                            Case 0
                                                Dim intCol As Integer = wRangeExcel.Column
                                                Dim intRow As Integer = wRangeExcel.Row
                                                If Out_tin(frm, _
                                                           adoREC(0).Fields(strCOM).Value, _
                                                           tin, tbl, rec, fld, _
                                                           wSheetExcel, wRangeExcel, intCol, intRow, strException) = False Then
                                                    Return False
                                                End If
                                            Case 5

                                                Dim intCol As Integer = wRangeExcel.Column
                                                Dim intRow As Integer = wRangeExcel.Row
                                                Select Case intOutMode
                                                    Case 0
                                                    Case 1
                                                        If Out_ima(frm, _
                                                                   adoREC(0).Fields(strCOM).Value, _
                                                                   tin, tbl, rec, fld, _
                                                                   wSheetExcel, wRangeExcel, intCol, intRow, strException) = False Then
                                                            Return False
                                                        End If
                                                End Select

                                            Case Else
                                                If IsDBNull(adoREC(0).Fields(strCOM).Value) = False Then
                                                    strVal = Value_Set(tin, tbl, rec, fld, adoREC(0).Fields(strCOM).Value)
                                                Else
                                                    strVal = ""
                                                End If

                                                wRangeExcel.Value = strVal
                                                If Len(strVal) = 0 Then
                                                    Dim intCol As Integer = wRangeExcel.Column
                                                    Dim intRow As Integer = wRangeExcel.Row
                                                    Select Case intOutMode
                                                        Case 0
                                                        Case 1
                                                            If Out_null(wSheetExcel, wRangeExcel, intCol, intRow, strException) = False Then
                                                                Return False
                                                            End If
                                                    End Select
                                                End If
                                        End Select
                                    End If
                                Catch ex As Exception
                                    Log(7, ex.Message, EventLogEntryType.Error)
                                    strException = ex.Message
                                    Return False
                                Finally
                                    adoRST.Close(adoREC(0))
                                End Try
                            Else
                                Log(8, adoRST.Exception, EventLogEntryType.Warning)
                                strException = adoRST.Exception
                                Return False
                            End If

                        Else
                            Dim strCOM As String
                            strCOM = Choose(fld \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(fld Mod 1000, "000")
                            Dim intCol As Integer = wRangeExcel.Column
                            Dim intRow As Integer = wRangeExcel.Row
                            Dim R_Aut As DataRow
                            Dim R_Tmp As DataRow

                            ' lngTbl is fixed at 50 in every AutoTable key here, so tables 50 and
                            ' 51 share their "cell", "Size" and "Rows" entries for the same tin
                            ' and rec.
                            If PropertyArray(6).lngDat \ 1000 And PropertyArray(3).lngDat > 0 Then
                                objAut(0) = frm.lngMID
                                objAut(1) = tin
                                objAut(2) = 50
                                objAut(3) = rec
                                objAut(4) = 0
                                objAut(5) = "cell"
                                objAut(6) = intPou.ToString
                                R_Aut = AutoTable.Rows.Find(objAut)
                                If R_Aut Is Nothing Then
                                    Dim R_NewAUT As DataRow
                                    R_NewAUT = AutoTable.NewRow
                                    R_NewAUT("lngMID") = frm.lngMID
                                    R_NewAUT("bytKub") = tin
                                    R_NewAUT("lngTbl") = 50
                                    R_NewAUT("lngRec") = rec
                                    R_NewAUT("lngFie") = 0
                                    R_NewAUT("strTx0") = "cell"
                                    R_NewAUT("strTx1") = intPou.ToString
                                    Select Case PropertyArray(1).lngDat
                                        Case 0
                                            Dim sngHei As Single
                                            If wSheetExcel.Cells(intRow, intCol).MergeCells = True Then
                                                Dim strAdr As String = wSheetExcel.Cells(intRow, intCol).MergeArea.Address
                                                sngHei = 0
                                                Dim lngRow As Integer = intRow
                                                Do While wSheetExcel.Cells(lngRow, intCol).MergeArea.Address = strAdr
                                                    sngHei = sngHei + wSheetExcel.Rows(lngRow).RowHeight
                                                    lngRow = lngRow + 1
                                                    If wSheetExcel.Cells(lngRow, intCol).MergeCells = False Then Exit Do
                                                Loop
                                            Else
                                                sngHei = wSheetExcel.Rows(intRow).RowHeight
                                            End If
                                            R_NewAUT("lngDat") = sngHei
                                        Case 1
                                            Dim sngWid As Single
                                            If wSheetExcel.Cells(intRow, intCol).MergeCells = True Then
                                                Dim strAdr As String = wSheetExcel.Cells(intRow, intCol).MergeArea.Address
                                                sngWid = 0
                                                Dim lngCol As Integer = intCol
                                                Do While wSheetExcel.Cells(intRow, lngCol).MergeArea.Address = strAdr
                                                    sngWid = sngWid + wSheetExcel.Columns(lngCol).ColumnWidth
                                                    lngCol = lngCol + 1
                                                    If wSheetExcel.Cells(intRow, lngCol).MergeCells = False Then Exit Do
                                                Loop
                                            Else
                                                sngWid = wSheetExcel.Columns(intCol).ColumnWidth
                                            End If
                                            R_NewAUT("lngDat") = sngWid
                                    End Select
                                    AutoTable.Rows.Add(R_NewAUT)
                                End If

                                ' This key uses the real tbl, so positions for table 50 and table
                                ' 51 are kept apart even though their sizes are shared.
                                objTmp(0) = frm.lngMID
                                objTmp(1) = tin
                                objTmp(2) = tbl
                                objTmp(3) = rec
                                objTmp(4) = 0
                                objTmp(5) = strAri
                                R_Tmp = TempTable.Rows.Find(objTmp)
                                If R_Tmp Is Nothing Then
                                    Dim R_NewTMP As DataRow
                                    R_NewTMP = TempTable.NewRow
                                    R_NewTMP("lngMID") = frm.lngMID
                                    R_NewTMP("bytKub") = tin
                                    R_NewTMP("lngTbl") = tbl
                                    R_NewTMP("lngRec") = rec
                                    R_NewTMP("lngFie") = 0
                                    R_NewTMP("strTxt") = strAri
                                    Select Case PropertyArray(1).lngDat
                                        Case 0
                                            R_NewTMP("lngDat") = intCol
                                        Case 1
                                            R_NewTMP("lngDat") = intRow
                                    End Select
                                    TempTable.Rows.Add(R_NewTMP)
                                Else
                                    R_Tmp.BeginEdit()
                                    Select Case PropertyArray(1).lngDat
                                        Case 0
                                            R_Tmp("lngDat") = intCol
                                        Case 1
                                            R_Tmp("lngDat") = intRow
                                    End Select
                                    R_Tmp.EndEdit()
                                End If

                                objAut(0) = frm.lngMID
                                objAut(1) = tin
                                objAut(2) = 50
                                objAut(3) = rec
                                objAut(4) = 0
                                objAut(5) = "Size"
                                objAut(6) = "Old"
                                R_Aut = AutoTable.Rows.Find(objAut)
                                If R_Aut Is Nothing Then
                                    lngDelOld = 0
                                Else
                                    lngDelOld = R_Aut("lngDat")
                                End If

                                objAut(0) = frm.lngMID
                                objAut(1) = tin
                                objAut(2) = 50
                                objAut(3) = rec
                                objAut(4) = 0
                                objAut(5) = "Size"
                                objAut(6) = "New"
                                R_Aut = AutoTable.Rows.Find(objAut)
                                If R_Aut Is Nothing Then
                                    lngDelNew = 0
                                Else
                                    lngDelNew = R_Aut("lngDat")
                                End If
                            End If

                            ' The bound arithmetic is the same as in the table 40 block branch, so
                            ' the worked numbers above apply here too.
                            Select Case intPpr
                                Case 1
                                    Select Case intInd
                                        Case 1
                                            PropertyArray(3).lngDat = PropertyArray(3).lngDat - lngDelNew
                                        Case Else
                                            X = 0
                                            PropertyArray(2).lngDat = PropertyArray(2).lngDat - lngDelOld + X
                                            PropertyArray(3).lngDat = PropertyArray(3).lngDat - lngDelOld + X - lngDelNew
                                    End Select

                                    lngOutCou = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1

                                    intOutPou = intPou
                                    intOutInd = intInd

                                Case 2

                                    If PropertyArray(5).lngDat = 0 Then
                                        If PropertyArray(3).lngDat = 0 Then
                                            X = 0
                                        Else
                                            X = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                        End If
                                    Else
                                        X = PropertyArray(5).lngDat
                                    End If

                                    PropertyArray(2).lngDat = PropertyArray(2).lngDat - lngDelOld + X * (intPou - (intInd - 1))
                                    PropertyArray(3).lngDat = PropertyArray(3).lngDat - lngDelOld + X * (intPou - (intInd - 1)) - lngDelNew

                                    lngOutCou = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                    intOutPou = intPou
                                    intOutInd = intInd

                                Case 3

                                    If PropertyArray(5).lngDat = 0 Then
                                        If PropertyArray(3).lngDat = 0 Then
                                            X = 0
                                        Else
                                            X = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                        End If
                                    Else
                                        X = PropertyArray(5).lngDat
                                    End If

                                    PropertyArray(2).lngDat = PropertyArray(2).lngDat - lngDelOld
                                    PropertyArray(2).lngDat = PropertyArray(2).lngDat + lngOutCou * (intOutPou - (intOutInd - 1))
                                    PropertyArray(2).lngDat = PropertyArray(2).lngDat + X * (intPou - intOutPou)

                                    PropertyArray(3).lngDat = PropertyArray(3).lngDat - lngDelOld
                                    PropertyArray(3).lngDat = PropertyArray(3).lngDat + lngOutCou * (intOutPou - (intOutInd - 1))
                                    PropertyArray(3).lngDat = PropertyArray(3).lngDat + X * (intPou - intOutPou) - lngDelNew
                            End Select

                            ' PropertyArray(20).lngDat chooses the output routine: 0 goes to
                            ' E400OutKaiZen, 1 to E400OutKaiHan and 2 to E400OutHyo. Any other
                            ' value makes no output call, but the size and row bookkeeping below
                            ' still runs.
                            Select Case PropertyArray(20).lngDat
                                Case 0
                                    If E400OutKaiZen(Q000F, _
                                                     frm, wSheetExcel, wRangeExcel, _
                                                     AfterTable, AutoTable, TempTable, _
                                                     intMode, tin, tbl, rec, fld, intCol, intRow, _
                                                     intPch, intKch, intOutMode, intPou, intKou, lngDelNew, X, lngMinCou, strException) = False Then
                                        Return False
                                    End If
                                Case 1
                                    ' E400OutKaiHan is the only one of the three that also
                                    ' receives intKpr.
                                    If E400OutKaiHan(Q000F, _
                                                     frm, wSheetExcel, wRangeExcel, _
                                                     AfterTable, AutoTable, TempTable, _
                                                     intMode, tin, tbl, rec, fld, intCol, intRow, _
                                                     intPch, intKch, intOutMode, intPou, intKou, intKpr, lngDelNew, X, lngMinCou, strException) = False Then
                                        Return False
                                    End If
                                Case 2
                                    If E400OutHyo(Q000F, _
                                                  frm, wSheetExcel, wRangeExcel, _
                                                  AfterTable, AutoTable, TempTable, _
                                                  intMode, tin, tbl, rec, fld, intCol, intRow, _
                                                  intPch, intKch, intOutMode, intPou, intKou, lngDelNew, X, lngMinCou, strException) = False Then
                                        Return False
                                    End If
                            End Select

                            ' As above, these entries are filed under table 50 for both 50 and 51.
                            ' The "Rows" count uses the bounds as the output routine left them.
                            If PropertyArray(6).lngDat \ 1000 And PropertyArray(3).lngDat > 0 Then
                                objAut(0) = frm.lngMID
                                objAut(1) = tin
                                objAut(2) = 50
                                objAut(3) = rec
                                objAut(4) = 0
                                objAut(5) = "Size"
                                objAut(6) = "New"
                                R_Aut = AutoTable.Rows.Find(objAut)
                                If R_Aut Is Nothing Then
                                    Dim R_NewAUT As DataRow
                                    R_NewAUT = AutoTable.NewRow
                                    R_NewAUT("lngMID") = frm.lngMID
                                    R_NewAUT("bytKub") = tin
                                    R_NewAUT("lngTbl") = 50
                                    R_NewAUT("lngRec") = rec
                                    R_NewAUT("lngFie") = 0
                                    R_NewAUT("strTx0") = "Size"
                                    R_NewAUT("strTx1") = "New"
                                    R_NewAUT("lngDat") = lngDelNew
                                    AutoTable.Rows.Add(R_NewAUT)
                                Else
                                    R_Aut.BeginEdit()
                                    R_Aut("lngDat") = lngDelNew
                                    R_Aut.EndEdit()
                                End If

                                objTmp(0) = frm.lngMID
                                objTmp(1) = tin
                                objTmp(2) = 50
                                objTmp(3) = rec
                                objTmp(4) = 0
                                objTmp(5) = "Rows"
                                R_Tmp = TempTable.Rows.Find(objTmp)
                                If R_Tmp Is Nothing Then
                                    Dim R_NewTMP As DataRow
                                    R_NewTMP = TempTable.NewRow
                                    R_NewTMP("lngMID") = frm.lngMID
                                    R_NewTMP("bytKub") = tin
                                    R_NewTMP("lngTbl") = 50
                                    R_NewTMP("lngRec") = rec
                                    R_NewTMP("lngFie") = 0
                                    R_NewTMP("strTxt") = "Rows"
                                    R_NewTMP("lngDat") = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                    TempTable.Rows.Add(R_NewTMP)
                                Else
                                    R_Tmp.BeginEdit()
                                    R_Tmp("lngDat") = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                    R_Tmp.EndEdit()
                                End If
                            End If
                        End If

                End Select
                ' The next ID is taken the same way as the first. When strAva holds no colon, its
                ' whole remainder becomes the last ID and strAva becomes empty.
                If InStr(strAva, ":") <> 0 Then
                    strAri = Left(strAva, InStr(strAva, ":") - 1)
                    strAva = Mid(strAva, InStr(strAva, ":") + 1)
                Else
                    strAri = strAva
                    strAva = ""
                End If
            Loop
            ' Comment handling applies only to mode 0, where the comment was the source of the
            ' IDs. Mode 1 never touches the comment.
            Select Case intOutMode
                Case 0
                    If I_Comment Then
                        ' The ID list in the comment is replaced by the shared counter's current
                        ' value, which is the last number given out for this cell.
                        wRangeExcel.Comment.Text(My.Settings.PrintComment_Count.ToString)
                    Else
                        ' A cell that produced no comment-bearing field loses its comment, so it
                        ' no longer carries the ID list.
                        wRangeExcel.Comment.Delete()
                    End If
                Case 1
            End Select

        Catch ex As Exception
            ' Any exception outside the query blocks, such as a bad ID, a missing comment or an
            ' Excel call failing, becomes log entry 9 and a return of False.
            Log(9, ex.Message, EventLogEntryType.Error)
            strException = ex.Message
            Return False
        End Try
        ' True means every ID in the list was handled. It is also the result when the list was
        ' empty or intOutMode was neither 0 nor 1.
        Return True
    End Function

End Module
