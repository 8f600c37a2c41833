' Fills one Excel cell from a colon-separated list of item numbers, read from the cell's comment
' when adding (intOutMode 0) or from strAvn when updating (intOutMode 1). For each item,
' ModuB.Pro_Get and Get_Control yield the codes that pick a path. intVAL 10, 30 to 38, 40 and 50
' read one row from a table named after intVAL and write one field into the cell. Values 101 to
' 105 shift the row windows held in the shared PropertyArray and hand the cell to one of the
' F100Out routines. In add mode the cell's position is also logged to AfterTable for qualifying
' items, and intPpr 3 reads lngOutCou, intOutPou and intOutPo1 as left by an earlier intPpr 1 or 2
' pass. Any failure is logged, its message is put in strException and False is returned.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.Office.Interop


Partial Module F100B

    ''' <summary>
    ''' Returns True only when every item in the cell's list has been handled without a logged
    ''' failure; on False, strException holds the message. The function writes back to the ByRef
    ''' intDelNam, lngOutCou, intOutPou, intOutPo1, intOutInd, lngCou and lngKou, and it changes
    ''' PropertyArray entries and My.Settings.PrintComment_Count in place, so the caller sees all of
    ''' these changes after return. frm is late bound under Option Strict Off, so its members
    ''' intTool, lngUID and lngMID are resolved only at run time.
    ''' </summary>
    Public Function F100OutSub(ByRef Q000F As Q000F, ByRef frm As Object, ByRef wSheetExcel As Object, ByRef wRangeExcel As Object, ByRef AfterTable As DataTable, ByRef intMode As Short, ByRef intInd As Short, ByRef intindMax As Short, ByRef intPou As Short, ByRef intPch As Short, ByRef intPpr As Short, ByRef intKou As Short, ByRef intKch As Short, ByRef intKpr As Short, ByRef intPagNum As Short, ByRef intRepSheet As Short, ByRef intDelNam As Short, ByRef intOutMode As Short, ByRef lngMinCou As Integer, ByRef datSta As Date, ByRef datEnd As Date, ByRef strAvn As String, ByRef lngOutCou As Integer, ByRef intOutPou As Short, ByRef intOutPo1 As Short, ByRef intOutInd As Short, ByRef lngCou As Integer, ByRef lngKou As Integer, ByRef strException As String) As Boolean

        ' One Recordset wrapper is reused for every query in the loop. Each successful Open is
        ' paired with a Close of rets(0) in a Finally block, so the same wrapper can be opened
        ' again for the next item.
        Dim Record_Set As New ADODB_Processing.Recordset
        Dim strSQL As String
        Dim strCont As String
        Dim strWhere As String
        Dim strItmp As String
        Dim strBLKNAM As String = ""
        Dim vntDat As Object
        Dim lngCOL As Integer
        Dim lngMON As Integer
        Dim lngCsr2 As Byte
        Dim intVAL As Integer
        Dim lngCsr As Integer
        Dim intKYO As Integer
        Dim intItmp As Short
        Dim intItmp2 As Short
        Dim intCou As Short
        Dim intCmd As Short
        ' Like the other locals, this is not reset at the top of each loop pass. It is 0 for the
        ' first item and keeps whatever an earlier item of the same cell set, until a branch
        ' assigns it again.
        Dim intSon As Short
        Dim intLin As Short
        Dim intSW0 As Short
        Dim intSW1 As Short
        ' Single-element array whose slot receives the recordset opened by Record_Set.Open; every
        ' field read below goes through rets(0).
        Dim rets(0) As ADODB.Recordset
        ' Boolean despite its prefix. It is set when any item in this cell asks E900Com for a
        ' comment, and it is checked after the loop to decide whether the cell's comment is
        ' rewritten or deleted.
        Dim strCommentExists As Boolean

        Try
            ' Shows the text kept in the Tag of Q000F.VSE item 0, then a carriage return, then the
            ' current cell's displayed text, before any work on the cell starts.
            Q000F.VSE.Item(0).Text = Q000F.VSE.Item(0).Tag & vbCr & wRangeExcel.Text
            ' The mode decides where the item list comes from. Any intOutMode other than 0 or 1
            ' leaves strBLKNAM empty, so the loop below never runs and the function returns True
            ' without touching the cell.
            Select Case intOutMode
                Case 0 'add
                    strBLKNAM = wRangeExcel.Comment.Text
                Case 1 'update
                    strBLKNAM = strAvn
            End Select

            ' Splits off the first token before the colon. For example, "12:34" gives strItmp "12"
            ' and leaves "34". A list with no colon becomes the only token, and strBLKNAM is
            ' emptied.
            If VB.InStr(strBLKNAM, ":") <> 0 Then
                strItmp = VB.Left(strBLKNAM, VB.InStr(strBLKNAM, ":") - 1)
                strBLKNAM = VB.Mid(strBLKNAM, VB.InStr(strBLKNAM, ":") + 1)
            Else
                strItmp = strBLKNAM
                strBLKNAM = ""
            End If
            ' Handles one token per pass and stops at the first empty token. An empty list, a
            ' leading colon, or a doubled colon such as "1::2" ends processing at that point, and
            ' items after it are skipped. A token that is not numeric makes CInt throw, and the
            ' outer Catch turns that into a False result.
            Do While Len(strItmp) > 0
                ' The call receives the item number together with frm.lngMID. The four variables
                ' passed after it are what every branch below reads, so their values after this
                ' call decide the path this item takes.
                ModuB.Pro_Get(frm.lngMID, CInt(strItmp), lngCsr2, intVAL, lngCsr, intKYO)

                ' Get_Control turns the same four values into a string. Only "checkbox", "combo"
                ' and "ole_command" are treated specially below; any other result falls to the
                ' generic handling.
                strWhere = Get_Control(lngCsr2, intVAL, lngCsr, intKYO)

                ' This first block only decides whether the cell's position goes into AfterTable,
                ' which happens in add mode only. It writes no cell value, but it may set intVAL
                ' to -1.
                If intKYO >= 0 Then
                    Select Case strWhere
                        ' For these controls, an add-mode pass always records the item and its
                        ' cell in AfterTable, whatever PropertyArray(9) holds. Update mode records
                        ' nothing.
                        Case "checkbox", "combo", "ole_command"
                            Select Case intOutMode
                                Case 0 'add
                                    lngCOL = wRangeExcel.Column
                                    lngMON = wRangeExcel.Row
                                    ' Each row stores the item number as a Long together with the
                                    ' cell's column and row. A cell holding several qualifying
                                    ' items therefore adds one row per item, all with the same
                                    ' position.
                                    Dim rowCellBacups As DataRow = AfterTable.NewRow()
                                    rowCellBacups("lngIID") = CLng(strItmp)
                                    rowCellBacups("lngCol") = lngCOL
                                    rowCellBacups("lngRow") = lngMON
                                    AfterTable.Rows.Add(rowCellBacups)
                                    Select Case strWhere
                                        Case "checkbox", "combo"
                                            ' Forcing intVAL to -1 sends checkbox and combo items
                                            ' to the empty Case -1 of the second Select, so in add
                                            ' mode their value is never fetched or written.
                                            ' ole_command items keep their intVAL and still run
                                            ' their query.
                                            intVAL = -1
                                    End Select
                                Case 1 'update
                            End Select
                        Case Else
                            ' For other controls, the cell is recorded only when
                            ' PropertyArray(9).lngDat is -1 and the mode is add. A 0 there, or any
                            ' other value, records nothing.
                            Select Case intVAL
                                Case 101
                                    ' Under intVAL 101, items whose intKYO is -6, -5, -4 or -1 are
                                    ' never recorded; these are the same codes that get special
                                    ' handling in the output branch below.
                                    Select Case intKYO
                                        Case -6, -5, -4, -1
                                        Case Else
                                            Select Case PropertyArray(9).lngDat
                                                Case 0
                                                Case -1
                                                    Select Case intOutMode
                                                        Case 0 'add
                                                            lngCOL = wRangeExcel.Column
                                                            lngMON = wRangeExcel.Row
                                                            Dim rowCellBacups As DataRow = AfterTable.NewRow()
                                                            rowCellBacups("lngIID") = CLng(strItmp)
                                                            rowCellBacups("lngCol") = lngCOL
                                                            rowCellBacups("lngRow") = lngMON
                                                            AfterTable.Rows.Add(rowCellBacups)
                                                        Case 1 'update
                                                    End Select
                                            End Select
                                    End Select
                                ' Items with intVAL 102, 103 or 104 are never recorded in
                                ' AfterTable, whatever PropertyArray(9) holds.
                                Case 102, 103, 104
                                Case 105
                                    ' Under intVAL 105 only intKYO -1 is excluded; every other
                                    ' intKYO falls through to the PropertyArray(9) check.
                                    Select Case intKYO
                                        Case -1
                                        Case Else
                                            Select Case PropertyArray(9).lngDat
                                                Case 0
                                                Case -1
                                                    Select Case intOutMode
                                                        Case 0 'add
                                                            lngCOL = wRangeExcel.Column
                                                            lngMON = wRangeExcel.Row
                                                            Dim rowCellBacups As DataRow = AfterTable.NewRow()
                                                            rowCellBacups("lngIID") = CLng(strItmp)
                                                            rowCellBacups("lngCol") = lngCOL
                                                            rowCellBacups("lngRow") = lngMON
                                                            AfterTable.Rows.Add(rowCellBacups)
                                                        Case 1 'update
                                                    End Select
                                            End Select
                                    End Select
                                Case Else
                                    Select Case PropertyArray(9).lngDat
                                        Case 0
                                        Case -1
                                            Select Case intOutMode
                                                Case 0 'add
                                                    lngCOL = wRangeExcel.Column
                                                    lngMON = wRangeExcel.Row
                                                    Dim rowCellBacups As DataRow = AfterTable.NewRow()
                                                    rowCellBacups("lngIID") = CLng(strItmp)
                                                    rowCellBacups("lngCol") = lngCOL
                                                    rowCellBacups("lngRow") = lngMON
                                                    AfterTable.Rows.Add(rowCellBacups)
                                                Case 1 'update
                                            End Select
                                    End Select
                            End Select
                    End Select
                Else
                    ' Negative intKYO values get the same recording rules as the non-control path
                    ' above: exclusions for 101 and 105, no recording for 102 to 104, and a
                    ' PropertyArray(9) check for everything else.
                    Select Case intVAL
                        Case 101
                            Select Case intKYO
                                Case -6, -5, -4, -1
                                Case Else
                                    Select Case PropertyArray(9).lngDat
                                        Case 0
                                        Case -1
                                            Select Case intOutMode
                                                Case 0 'add
                                                    lngCOL = wRangeExcel.Column
                                                    lngMON = wRangeExcel.Row
                                                    Dim rowCellBacups As DataRow = AfterTable.NewRow()
                                                    rowCellBacups("lngIID") = CLng(strItmp)
                                                    rowCellBacups("lngCol") = lngCOL
                                                    rowCellBacups("lngRow") = lngMON
                                                    AfterTable.Rows.Add(rowCellBacups)
                                                Case 1 'update
                                            End Select
                                    End Select
                            End Select
                        Case 102, 103, 104
                        Case 105
                            Select Case intKYO
                                Case -1
                                Case Else
                                    Select Case PropertyArray(9).lngDat
                                        Case 0
                                        Case -1
                                            Select Case intOutMode
                                                Case 0 'add
                                                    lngCOL = wRangeExcel.Column
                                                    lngMON = wRangeExcel.Row
                                                    Dim rowCellBacups As DataRow = AfterTable.NewRow()
                                                    rowCellBacups("lngIID") = CLng(strItmp)
                                                    rowCellBacups("lngCol") = lngCOL
                                                    rowCellBacups("lngRow") = lngMON
                                                    AfterTable.Rows.Add(rowCellBacups)
                                                Case 1 'update
                                            End Select
                                    End Select
                            End Select
                        Case Else
                            Select Case PropertyArray(9).lngDat
                                Case 0
                                Case -1
                                    Select Case intOutMode
                                        Case 0 'add
                                            lngCOL = wRangeExcel.Column
                                            lngMON = wRangeExcel.Row
                                            Dim rowCellBacups As DataRow = AfterTable.NewRow()
                                            rowCellBacups("lngIID") = CLng(strItmp)
                                            rowCellBacups("lngCol") = lngCOL
                                            rowCellBacups("lngRow") = lngMON
                                            AfterTable.Rows.Add(rowCellBacups)
                                        Case 1 'update
                                    End Select
                            End Select
                    End Select
                End If

                ' Second dispatch on intVAL, and the one that writes output. intVAL -1 (set above
                ' for checkbox and combo in add mode) and any value not listed here do nothing for
                ' this item.
                Select Case intVAL
                    Case -1
                    Case 10
                        ' The table name is "t_" plus intVAL padded to four digits, so 10 gives
                        ' "t_0010". The row is chosen by frm.intTool plus 20, frm.lngUID and
                        ' frm.lngMID; for example, intTool 1 selects tin000 = 21.
                        strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intVAL, "0000")) & " WHERE tin000 = " & CStr(frm.intTool + 20) & " AND int000 = " & CStr(frm.lngUID) & " AND int001 = " & CStr(frm.lngMID)

                        ' The inner Finally closes rets(0) on every exit from the Try, including
                        ' the Exit Function in its Catch.
                        If Record_Set.Open(My.Settings.ADODB_ConnectionClass, rets(0), strSQL) Then
                            Try
                                ' Only the first row is read. When the query returns no rows, the
                                ' cell is left exactly as it was rather than blanked.
                                If rets(0).BOF = False And rets(0).EOF = False Then
                                    ' Builds the field name from intKYO: its thousands digit plus
                                    ' 1 picks one of the nine listed prefixes, and the remainder
                                    ' is padded to three digits. For example, intKYO 4012 gives
                                    ' index 5, prefix "int" and suffix "012", so the field is
                                    ' "int012"; intKYO 3020 gives "sin020".
                                    strCont = Choose(intKYO \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(intKYO Mod 1000, "000")
                                    ' A DBNull field blanks the cell instead of calling Value_Set,
                                    ' whatever intKYO is, and it requests no comment.
                                    If Not IsDBNull(rets(0).Fields(strCont).Value) Then
                                        vntDat = Value_Set(lngCsr2, intVAL, lngCsr, intKYO, rets(0).Fields(strCont).Value)
                                        ' Codes 3020, 3021 and 6021 depend on My.Settings.PrintOut
                                        ' and PrintMode, and they may ask E900Com for a cell
                                        ' comment. Every other code writes the converted value
                                        ' directly.
                                        Select Case intKYO
                                            Case 3020
                                                ' PrintOut 0 allows output, and any other value
                                                ' blanks the cell. Under PrintMode 0 or 1 the value
                                                ' is written unchanged. Under PrintMode 2 intPagNum
                                                ' is added, so a value of 5 with intPagNum 2 writes
                                                ' 7. Any other PrintMode leaves the cell untouched.
                                                If My.Settings.PrintOut = 0 Then
                                                    Select Case My.Settings.PrintMode
                                                        Case 0, 1
                                                            wRangeExcel.Value = vntDat
                                                        Case 2
                                                            wRangeExcel.Value = vntDat + intPagNum
                                                    End Select
                                                Else
                                                    wRangeExcel.Value = ""
                                                End If
                                                ' Each comment request bumps the application-wide
                                                ' PrintComment_Count, which this function never
                                                ' resets, and marks the cell so its comment is kept
                                                ' after the loop. E900Com receives the code and the
                                                ' current item number.
                                                If My.Settings.PrintComment Then
                                                    strCommentExists = True
                                                    My.Settings.PrintComment_Count += 1
                                                    Call E900Com(frm, 3020, wSheetExcel, wRangeExcel, strItmp)
                                                End If
                                            Case 3021
                                                ' For 3021, PrintMode 0 always adds intPagNum, and
                                                ' PrintMode 2 always blanks the cell. PrintMode 1
                                                ' adds intPagNum only when intPagNum is above 0 or
                                                ' intPch is -1, and otherwise blanks the cell. For
                                                ' example, intPagNum 0 with intPch 0 blanks, while
                                                ' intPagNum 0 with intPch -1 writes the value plus
                                                ' 0.
                                                If My.Settings.PrintOut = 0 Then
                                                    Select Case My.Settings.PrintMode
                                                        Case 0
                                                            wRangeExcel.Value = vntDat + intPagNum
                                                        Case 1
                                                            If intPagNum > 0 Then
                                                                wRangeExcel.Value = vntDat + intPagNum
                                                            ElseIf intPch = -1 Then
                                                                wRangeExcel.Value = vntDat + intPagNum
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
                                                    strCommentExists = True
                                                    My.Settings.PrintComment_Count += 1
                                                    Call E900Com(frm, 3021, wSheetExcel, wRangeExcel, strItmp)
                                                End If
                                            Case 6021
                                                ' 6021 follows the same PrintMode 1 rule as 3021
                                                ' (intPagNum above 0 or intPch -1), but it writes
                                                ' the value without adding intPagNum.
                                                If My.Settings.PrintOut = 0 Then
                                                    Select Case My.Settings.PrintMode
                                                        Case 0
                                                            wRangeExcel.Value = vntDat
                                                        Case 1
                                                            If intPagNum > 0 Then
                                                                wRangeExcel.Value = vntDat
                                                            ElseIf intPch = -1 Then
                                                                wRangeExcel.Value = vntDat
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
                                                    strCommentExists = True
                                                    My.Settings.PrintComment_Count += 1
                                                    Call E900Com(frm, 6021, wSheetExcel, wRangeExcel, strItmp)
                                                End If
                                            Case Else
                                                ' Codes other than the three above write the
                                                ' converted value regardless of the print settings
                                                ' and never request a comment.
                                                wRangeExcel.Value = vntDat
                                        End Select
                                    Else
                                        wRangeExcel.Value = ""
                                    End If
                                End If
                            Catch ex As Exception
                                ' Each failure site passes a different first number to Log, from 1
                                ' to 7. Exceptions are logged as Error entries and failed opens as
                                ' Warning entries.
                                Call Log(1, ex.Message, EventLogEntryType.Error)
                                strException = ex.Message
                                F100OutSub = False
                                Exit Function
                            Finally
                                Record_Set.Close(rets(0))
                            End Try
                        Else
                            ' A failed open leaves the cell untouched and ends the whole item
                            ' list, not just this item.
                            Call Log(2, Record_Set.Exception, EventLogEntryType.Warning)
                            strException = Record_Set.Exception
                            F100OutSub = False
                            Exit Function
                        End If

                    Case 30 To 38
                        ' Uses the same table naming as code 10, so intVAL 31 gives "t_0031". The
                        ' row, however, is picked by the item's own lngCsr2 and lngCsr instead of
                        ' frm.lngMID.
                        strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intVAL, "0000")) & " WHERE tin000 = " & CStr(frm.intTool + 20) & " AND int000 = " & CStr(frm.lngUID) & " AND tin001 = " & lngCsr2 & " AND int001 = " & lngCsr

                        If Record_Set.Open(My.Settings.ADODB_ConnectionClass, rets(0), strSQL) Then
                            Try
                                If rets(0).BOF = False And rets(0).EOF = False Then
                                    strCont = Choose(intKYO \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(intKYO Mod 1000, "000")
                                    ' Here the control kind, not intKYO, chooses the writer.
                                    ' Checkbox and combo go to Out_tin in both modes with the raw
                                    ' field value, which may be DBNull. ole_command goes to
                                    ' Out_ima in update mode only, so in add mode its cell is not
                                    ' written.
                                    Select Case strWhere
                                        Case "checkbox", "combo"
                                            lngCOL = wRangeExcel.Column
                                            lngMON = wRangeExcel.Row
                                            If Not Out_tin(frm, rets(0).Fields(strCont).Value, lngCsr2, intVAL, lngCsr, intKYO, wSheetExcel, wRangeExcel, lngCOL, lngMON, strException) Then
                                                F100OutSub = False
                                                Exit Function
                                            End If
                                        Case "ole_command"
                                            lngCOL = wRangeExcel.Column
                                            lngMON = wRangeExcel.Row
                                            Select Case intOutMode
                                                Case 0 'add
                                                Case 1 'update
                                                    If Not Out_ima(frm, rets(0).Fields(strCont).Value, lngCsr2, intVAL, lngCsr, intKYO, wSheetExcel, wRangeExcel, lngCOL, lngMON, strException) Then
                                                        F100OutSub = False
                                                        Exit Function
                                                    End If
                                            End Select
                                        ' Other controls get the converted value, or an empty
                                        ' string for DBNull, written straight into the cell.
                                        Case Else
                                            If Not IsDBNull(rets(0).Fields(strCont).Value) Then
                                                vntDat = Value_Set(lngCsr2, intVAL, lngCsr, intKYO, rets(0).Fields(strCont).Value)
                                            Else
                                                vntDat = ""
                                            End If
                                            ' The cell is written before the empty check, so an
                                            ' empty value always clears the cell. Update mode then
                                            ' also calls Out_null, while add mode leaves the
                                            ' cleared cell as it is.
                                            wRangeExcel.Value = vntDat
                                            If Len(vntDat) = 0 Then
                                                lngCOL = wRangeExcel.Column
                                                lngMON = wRangeExcel.Row
                                                Select Case intOutMode
                                                    Case 0 'add
                                                    Case 1 'update
                                                        If Not Out_null(wSheetExcel, wRangeExcel, lngCOL, lngMON, strException) Then
                                                            F100OutSub = False
                                                            Exit Function
                                                        End If
                                                End Select
                                            End If
                                    End Select
                                End If
                            Catch ex As Exception
                                Call Log(3, ex.Message, EventLogEntryType.Error)
                                strException = ex.Message
                                F100OutSub = False
                                Exit Function
                            Finally
                                Record_Set.Close(rets(0))
                            End Try
                        Else
                            Call Log(4, Record_Set.Exception, EventLogEntryType.Warning)
                            strException = Record_Set.Exception
                            F100OutSub = False
                            Exit Function
                        End If

                    ' Codes 40 and 50 read from a sibling table when intKYO's thousands digit is
                    ' 5: (intVAL \ 10) * 10 + 5 turns 40 into 45 and 50 into 55, giving "t_0045"
                    ' or "t_0055". Other digits use "t_0040" or "t_0050".
                    Case 40, 50
                        Select Case intKYO \ 1000
                            Case 5
                                strSQL = SQL_SELECT_FROM("t_" & VB6.Format((intVAL \ 10) * 10 + 5, "0000"))
                            Case Else
                                strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intVAL, "0000"))
                        End Select

                        ' lngCsr is split across two columns: int001 gets it rounded down to a
                        ' multiple of 1000, and int002 gets the remainder. For example, lngCsr
                        ' 12034 queries int001 = 12000 and int002 = 34.
                        strSQL = strSQL & " WHERE tin000 = " & CStr(frm.intTool + 20) & " AND int000 = " & CStr(frm.lngUID) & " AND tin001 = " & lngCsr2 & " AND int001 = " & (lngCsr \ 1000) * 1000 & " AND int002 = " & lngCsr Mod 1000

                        If Record_Set.Open(My.Settings.ADODB_ConnectionClass, rets(0), strSQL) Then
                            Try
                                If rets(0).BOF = False And rets(0).EOF = False Then
                                    strCont = Choose(intKYO \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(intKYO Mod 1000, "000")
                                    ' Unlike codes 30 to 38, the field prefix digit chooses the
                                    ' writer here. Digit 0 goes to Out_tin, and digit 5 goes to
                                    ' Out_ima in update mode only. All other digits write the
                                    ' value directly, with Out_null called for empty values in
                                    ' update mode.
                                    Select Case intKYO \ 1000
                                        Case 0
                                            lngCOL = wRangeExcel.Column
                                            lngMON = wRangeExcel.Row
                                            If Not Out_tin(frm, rets(0).Fields(strCont).Value, lngCsr2, intVAL, lngCsr, intKYO, wSheetExcel, wRangeExcel, lngCOL, lngMON, strException) Then
                                                F100OutSub = False
                                                Exit Function
                                            End If
                                        Case 5
                                            lngCOL = wRangeExcel.Column
                                            lngMON = wRangeExcel.Row
                                            Select Case intOutMode
                                                Case 0 'add
                                                Case 1 'update
                                                    If Not Out_ima(frm, rets(0).Fields(strCont).Value, lngCsr2, intVAL, lngCsr, intKYO, wSheetExcel, wRangeExcel, lngCOL, lngMON, strException) Then
                                                        F100OutSub = False
                                                        Exit Function
                                                    End If
                                            End Select
                                        Case Else
                                            If Not IsDBNull(rets(0).Fields(strCont).Value) Then
                                                vntDat = Value_Set(lngCsr2, intVAL, lngCsr, intKYO, rets(0).Fields(strCont).Value)
                                            Else
                                                vntDat = ""
                                            End If
                                            wRangeExcel.Value = vntDat
                                            If Len(vntDat) = 0 Then
                                                lngCOL = wRangeExcel.Column
                                                lngMON = wRangeExcel.Row
                                                Select Case intOutMode
                                                    Case 0 'add
                                                    Case 1 'update
                                                        If Not Out_null(wSheetExcel, wRangeExcel, lngCOL, lngMON, strException) Then
                                                            F100OutSub = False
                                                            Exit Function
                                                        End If
                                                End Select
                                            End If
                                    End Select
                                End If
                            Catch ex As Exception
                                Call Log(5, ex.Message, EventLogEntryType.Error)
                                strException = ex.Message
                                F100OutSub = False
                                Exit Function
                            Finally
                                Record_Set.Close(rets(0))
                            End Try
                        Else
                            Call Log(6, Record_Set.Exception, EventLogEntryType.Warning)
                            strException = Record_Set.Exception
                            F100OutSub = False
                            Exit Function
                        End If

                    ' Code 101 captures the cell position first because every branch below passes
                    ' it on. intCmd starts at 0, and only the Case Else branch changes it.
                    Case 101
                        lngCOL = wRangeExcel.Column
                        lngMON = wRangeExcel.Row

                        intCmd = 0

                        ' intKYO -6, -5, -4 and -1 blank the cell and may shift the
                        ' PropertyArray(2)/(3) window. They then hand off to a routine chosen by
                        ' intKYO, always with 0 as the slot argument.
                        Select Case intKYO
                            Case -6, -5, -4, -1
                                wRangeExcel.Value = ""

                                ' intKpr 2 or 3 shifts the window; intKpr 1, or any other value,
                                ' leaves it. The step size lngKou is PropertyArray(5) when that is
                                ' non-zero. Otherwise it is the window's own length, (3) minus (2)
                                ' plus 1, or 0 when (3) is 0. The step is written back to the
                                ' caller's lngKou.
                                Select Case intKpr
                                    Case 1
                                    Case 2, 3
                                        If PropertyArray(5).lngDat = 0 Then
                                            If PropertyArray(3).lngDat = 0 Then
                                                lngKou = 0
                                            Else
                                                lngKou = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                            End If
                                        Else
                                            lngKou = PropertyArray(5).lngDat
                                        End If

                                        ' (intRepSheet > 0) evaluates to -1 when True, so a
                                        ' positive intRepSheet lowers the selector by one:
                                        ' intindMax 4 with intRepSheet 1 selects Case 3. Selectors
                                        ' outside 1 to 5 leave the window unmoved.
                                        Select Case intindMax + (intRepSheet > 0)
                                            Case 1, 2
                                                ' Adds lngKou times intKou to both ends, which keeps
                                                ' the window length. For example, window 1 to 10
                                                ' with PropertyArray(5) 0 and intKou 3 gives lngKou
                                                ' 10 and moves the window to 31 to 40. These are
                                                ' in-place additions, so each call moves the window
                                                ' again, and nothing here restores it.
                                                PropertyArray(2).lngDat += lngKou * intKou
                                                PropertyArray(3).lngDat += lngKou * intKou
                                            Case 3
                                                ' With selector 3, intInd 2 uses one step fewer, so
                                                ' the same window with intKou 3 moves only to 21 to
                                                ' 30.
                                                Select Case intInd
                                                    Case 2
                                                        PropertyArray(2).lngDat += lngKou * (intKou - 1)
                                                        PropertyArray(3).lngDat += lngKou * (intKou - 1)
                                                    Case Else
                                                        PropertyArray(2).lngDat += lngKou * intKou
                                                        PropertyArray(3).lngDat += lngKou * intKou
                                                End Select
                                            Case 4, 5
                                                ' With selector 4 or 5, the even intInd values 2, 4
                                                ' and 6 use intKou - 1 steps, and all other intInd
                                                ' values use intKou steps.
                                                Select Case intInd
                                                    Case 2, 4, 6
                                                        PropertyArray(2).lngDat += lngKou * (intKou - 1)
                                                        PropertyArray(3).lngDat += lngKou * (intKou - 1)
                                                    Case Else
                                                        PropertyArray(2).lngDat += lngKou * intKou
                                                        PropertyArray(3).lngDat += lngKou * intKou
                                                End Select
                                        End Select
                                End Select

                                Select Case intKYO
                                    Case -6
                                        If F100OutKyu(Q000F, frm, wSheetExcel, wRangeExcel, 0, lngCsr2, intVAL, lngCsr, intKYO, datSta, datEnd, lngCOL, lngMON, intPch, intKch, strException) = False Then
                                            F100OutSub = False
                                            Exit Function
                                        End If
                                    Case -5
                                        If F100OutTen(Q000F, frm, wSheetExcel, wRangeExcel, 0, lngCsr2, intVAL, lngCsr, intKYO, datSta, datEnd, lngCOL, lngMON, intPch, intKch, strException) = False Then
                                            F100OutSub = False
                                            Exit Function
                                        End If
                                    Case -4
                                        If F100OutNenKou(Q000F, frm, wSheetExcel, wRangeExcel, 0, lngCsr2, intVAL, lngCsr, intKYO, datSta, datEnd, lngCOL, lngMON, intPch, intKch, strException) = False Then
                                            F100OutSub = False
                                            Exit Function
                                        End If
                                    Case -1
                                        If F100OutNen(Q000F, frm, wSheetExcel, wRangeExcel, 0, lngCsr2, intVAL, lngCsr, intKYO, datSta, datEnd, lngCOL, lngMON, intPch, intKch, strException) = False Then
                                            F100OutSub = False
                                            Exit Function
                                        End If
                                End Select
                            ' intKYO -3 and -2 blank the cell, adjust the window according to
                            ' intPpr, and then call F100OutKik.
                            Case -3, -2
                                wRangeExcel.Value = ""

                                ' The slot number comes straight from PropertyArray(8), narrowed
                                ' to Short, without the 0-to-2 check used by codes 103 to 105.
                                intCou = PropertyArray(8).lngDat

                                ' intPpr 1 only records the current window length and position in
                                ' the caller's lngOutCou, intOutPou, intOutPo1 and intOutInd; it
                                ' moves nothing. intPpr 2 moves the window and then records again.
                                ' intPpr 3 moves the window using what an earlier pass recorded.
                                ' Other intPpr values neither move nor record.
                                Select Case intPpr
                                    Case 1
                                        lngOutCou = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                        intOutPou = intPou
                                        intOutPo1 = intPou
                                        intOutInd = intInd
                                    Case 2
                                        ' lngCou follows the same rule as lngKou: PropertyArray(5)
                                        ' if it is non-zero, otherwise the window length, or 0
                                        ' when (3) is 0. For example, window 1 to 10 gives lngCou
                                        ' 10.
                                        If PropertyArray(5).lngDat = 0 Then
                                            If PropertyArray(3).lngDat = 0 Then
                                                lngCou = 0
                                            Else
                                                lngCou = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                            End If
                                        Else
                                            lngCou = PropertyArray(5).lngDat
                                        End If
                                        ' intindMax 2 moves the window by intPou whole steps, and
                                        ' values above 2 move it by intPou - 1 steps. Below 2 the
                                        ' window stays put, but lngOutCou is still recorded. For
                                        ' example, window 1 to 10 with intPou 3 and intindMax 3
                                        ' moves to 21 to 30 and records lngOutCou 10. intOutPo1
                                        ' keeps its previous value.
                                        Select Case intindMax
                                            Case 2
                                                PropertyArray(2).lngDat += lngCou * intPou
                                                PropertyArray(3).lngDat += lngCou * intPou
                                            Case Is > 2
                                                PropertyArray(2).lngDat += lngCou * (intPou - 1)
                                                PropertyArray(3).lngDat += lngCou * (intPou - 1)
                                        End Select
                                        lngOutCou = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                        intOutPou = intPou
                                        intOutInd = intInd
                                    Case 3
                                        If PropertyArray(5).lngDat = 0 Then
                                            If PropertyArray(3).lngDat = 0 Then
                                                lngCou = 0
                                            Else
                                                lngCou = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                            End If
                                        Else
                                            lngCou = PropertyArray(5).lngDat
                                        End If
                                        ' First moves by the recorded step for the recorded pages,
                                        ' then by the current step for the remaining pages. For
                                        ' example, lngOutCou 10, intOutPou 2, intOutPo1 1, lngCou
                                        ' 5 and intPou 4 add 10 * 1 + 5 * 2 = 20 to both ends. If
                                        ' no earlier pass recorded anything, the caller's initial
                                        ' values are used.
                                        PropertyArray(2).lngDat += lngOutCou * (intOutPou - intOutPo1)
                                        PropertyArray(2).lngDat += lngCou * (intPou - intOutPou)
                                        PropertyArray(3).lngDat += lngOutCou * (intOutPou - intOutPo1)
                                        PropertyArray(3).lngDat += lngCou * (intPou - intOutPou)
                                End Select

                                ' F100OutKik also receives intOutMode, lngCou and lngMinCou. Under
                                ' intPpr 1, or any intPpr not listed, lngCou is whatever the
                                ' caller passed in.
                                If F100OutKik _
                                   (Q000F, frm, wSheetExcel, wRangeExcel, intCou, lngCsr2, intVAL, lngCsr, intKYO, datSta, datEnd, lngCOL, lngMON, intPch, intKch, intOutMode, lngCou, lngMinCou, strException) = False Then
                                    F100OutSub = False
                                    Exit Function
                                End If

                            ' All other intKYO values under code 101 set intCmd to -1. They reach
                            ' F100OutHyo only when intKYO is 0 or above, so negative codes not
                            ' listed earlier do nothing. The cell is not blanked on this path.
                            Case Else
                                If lngCsr = -1 Then
                                    intCmd = -1
                                Else
                                    intCmd = -1
                                End If

                                intCou = PropertyArray(8).lngDat

                                If intKYO > -1 Then
                                    Select Case intPpr
                                        Case 1
                                            lngOutCou = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                            intOutPou = intPou
                                            intOutPo1 = intPou
                                            intOutInd = intInd
                                        Case 2
                                            If PropertyArray(5).lngDat = 0 Then
                                                If PropertyArray(3).lngDat = 0 Then
                                                    lngCou = 0
                                                Else
                                                    lngCou = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                                End If
                                            Else
                                                lngCou = PropertyArray(5).lngDat
                                            End If
                                            Select Case intindMax
                                                Case 2
                                                    PropertyArray(2).lngDat += lngCou * intPou
                                                    PropertyArray(3).lngDat += lngCou * intPou
                                                Case Is > 2
                                                    PropertyArray(2).lngDat += lngCou * (intPou - 1)
                                                    PropertyArray(3).lngDat += lngCou * (intPou - 1)
                                            End Select
                                            lngOutCou = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                            intOutPou = intPou
                                            intOutInd = intInd
                                        Case 3
                                            If PropertyArray(5).lngDat = 0 Then
                                                If PropertyArray(3).lngDat = 0 Then
                                                    lngCou = 0
                                                Else
                                                    lngCou = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                                End If
                                            Else
                                                lngCou = PropertyArray(5).lngDat
                                            End If
                                            PropertyArray(2).lngDat += lngOutCou * (intOutPou - intOutPo1)
                                            PropertyArray(2).lngDat += lngCou * (intPou - intOutPou)
                                            PropertyArray(3).lngDat += lngOutCou * (intOutPou - intOutPo1)
                                            PropertyArray(3).lngDat += lngCou * (intPou - intOutPou)
                                    End Select

                                    ' F100OutHyo gets the same arguments as F100OutKik plus
                                    ' intCmd, which is always -1 when this call is reached.
                                    If F100OutHyo _
                                        (Q000F, frm, wSheetExcel, wRangeExcel, intCou, lngCsr2, intVAL, lngCsr, intKYO, datSta, datEnd, lngCOL, lngMON, intPch, intKch, intOutMode, lngCou, lngMinCou, intCmd, strException) = False Then
                                        F100OutSub = False
                                        Exit Function
                                    End If
                                End If
                        End Select

                    ' Code 102 handles intKYO -2 and -1; any other intKYO does nothing for this
                    ' item.
                    Case 102
                        Select Case intKYO
                            ' intKYO -2 works on the second window, PropertyArray(11)/(12), and
                            ' runs only when PropertyArray(10) is positive. The cell is blanked
                            ' afterwards either way.
                            Case -2
                                intSW0 = 11
                                intSW1 = 12
                                lngCOL = wRangeExcel.Column
                                lngMON = wRangeExcel.Row
                                If PropertyArray(10).lngDat > 0 Then
                                    Select Case intPpr
                                        Case 1
                                            lngOutCou = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                            intOutPou = intPou
                                            intOutPo1 = intPou
                                            intOutInd = intInd
                                        Case 2
                                            If PropertyArray(5).lngDat = 0 Then
                                                If PropertyArray(3).lngDat = 0 Then
                                                    lngCou = 0
                                                Else
                                                    lngCou = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                                End If
                                            Else
                                                lngCou = PropertyArray(5).lngDat
                                            End If
                                            Select Case intindMax
                                                Case 2
                                                    PropertyArray(2).lngDat += lngCou * intPou
                                                    PropertyArray(3).lngDat += lngCou * intPou
                                                Case Is > 2
                                                    PropertyArray(2).lngDat += lngCou * (intPou - 1)
                                                    PropertyArray(3).lngDat += lngCou * (intPou - 1)
                                            End Select
                                            lngOutCou = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                            intOutPou = intPou
                                            intOutInd = intInd
                                        Case 3
                                            If PropertyArray(5).lngDat = 0 Then
                                                If PropertyArray(3).lngDat = 0 Then
                                                    lngCou = 0
                                                Else
                                                    lngCou = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                                End If
                                            Else
                                                lngCou = PropertyArray(5).lngDat
                                            End If
                                            PropertyArray(2).lngDat += lngOutCou * (intOutPou - intOutPo1)
                                            PropertyArray(2).lngDat += lngCou * (intPou - intOutPou)
                                            PropertyArray(3).lngDat += lngOutCou * (intOutPou - intOutPo1)
                                            PropertyArray(3).lngDat += lngCou * (intPou - intOutPou)
                                    End Select
                                    ' Here the step is always the (11)/(12) window's own length,
                                    ' (12) minus (11) plus 1, with no PropertyArray(5) override,
                                    ' and only intKpr 2 moves it. The selector rule with
                                    ' intRepSheet is the same as under code 101. For example,
                                    ' window 5 to 8 with intKou 2 and selector 2 moves to 13 to
                                    ' 16.
                                    Select Case intKpr
                                        Case 1
                                        Case 2
                                            lngKou = PropertyArray(intSW1).lngDat - PropertyArray(intSW0).lngDat + 1
                                            Select Case intindMax + (intRepSheet > 0)
                                                Case 1, 2
                                                    PropertyArray(intSW0).lngDat += lngKou * intKou
                                                    PropertyArray(intSW1).lngDat += lngKou * intKou
                                                Case 3
                                                    Select Case intInd
                                                        Case 2
                                                            PropertyArray(intSW0).lngDat += lngKou * (intKou - 1)
                                                            PropertyArray(intSW1).lngDat += lngKou * (intKou - 1)
                                                        Case Else
                                                            PropertyArray(intSW0).lngDat += lngKou * intKou
                                                            PropertyArray(intSW1).lngDat += lngKou * intKou
                                                    End Select
                                                Case 4, 5
                                                    Select Case intInd
                                                        Case 2, 4, 6
                                                            PropertyArray(intSW0).lngDat += lngKou * (intKou - 1)
                                                            PropertyArray(intSW1).lngDat += lngKou * (intKou - 1)
                                                        Case Else
                                                            PropertyArray(intSW0).lngDat += lngKou * intKou
                                                            PropertyArray(intSW1).lngDat += lngKou * intKou
                                                    End Select
                                            End Select
                                    End Select
                                    ' intSon is passed as it stands: 0, unless an earlier item of
                                    ' this same cell set it in the intKYO -1 branch below.
                                    If F100OutBarSen(Q000F, frm, wSheetExcel, wRangeExcel, 0, lngCsr2, intVAL, lngCsr, intKYO, datSta, datEnd, lngCOL, lngMON, intPch, intKch, intSon, strException) = False Then
                                        F100OutSub = False
                                        Exit Function
                                    End If
                                End If
                                wRangeExcel.Value = ""

                            Case -1
                                ' Snapshots the window before the slot loop, so that intPpr 2 and
                                ' 3 rebuild it from the same start for each slot instead of moving
                                ' it again. The snapshot is held in Short variables.
                                intItmp = PropertyArray(2).lngDat
                                intItmp2 = PropertyArray(3).lngDat
                                intSon = 0
                                intLin = 0
                                intCou = 0
                                Do
                                    ' Reads three slots at a stride of 19: PropertyArray(8), (27)
                                    ' and (46). intSon becomes the largest slot value in the range
                                    ' 1 to 3, so values 1, 0 and 3 give 3. Other values are
                                    ' ignored.
                                    Select Case PropertyArray(intCou * 19 + 8).lngDat
                                        Case 0
                                        Case 1, 2, 3
                                            If intSon < PropertyArray(intCou * 19 + 8).lngDat Then
                                                intSon = PropertyArray(intCou * 19 + 8).lngDat
                                            End If
                                    End Select
                                    intCou += 1
                                Loop While intCou <= 2

                                ' Second pass over the same three slots. Each active slot (value 1
                                ' to 3) uses its own window pair at 19 * slot + 9 and 19 * slot +
                                ' 10, that is (9)/(10), (28)/(29) or (47)/(48).
                                intCou = 0
                                Do
                                    intSW0 = intCou * 19 + 9
                                    intSW1 = intCou * 19 + 10
                                    lngCOL = wRangeExcel.Column
                                    lngMON = wRangeExcel.Row
                                    Select Case PropertyArray(intCou * 19 + 8).lngDat
                                        Case 0
                                        Case 1, 2, 3
                                            intLin += 1
                                            Select Case intPpr
                                                Case 1
                                                    lngOutCou = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                                    intOutPou = intPou
                                                    intOutPo1 = intPou
                                                    intOutInd = intInd
                                                Case 2
                                                    ' lngCou is based on the snapshot. With window 1 to
                                                    ' 10 and intPou 3 under intindMax 2, every active
                                                    ' slot therefore sets the window to 31 to 40 rather
                                                    ' than adding 30 again.
                                                    If PropertyArray(5).lngDat = 0 Then
                                                        If intItmp2 = 0 Then
                                                            lngCou = 0
                                                        Else
                                                            lngCou = intItmp2 - intItmp + 1
                                                        End If
                                                    Else
                                                        lngCou = PropertyArray(5).lngDat
                                                    End If
                                                    Select Case intindMax
                                                        Case 2
                                                            PropertyArray(2).lngDat = intItmp + lngCou * intPou
                                                            PropertyArray(3).lngDat = intItmp2 + lngCou * intPou
                                                        Case Is > 2
                                                            PropertyArray(2).lngDat = intItmp + lngCou * (intPou - 1)
                                                            PropertyArray(3).lngDat = intItmp2 + lngCou * (intPou - 1)
                                                    End Select
                                                    lngOutCou = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                                    intOutPou = intPou
                                                    intOutInd = intInd
                                                Case 3
                                                    If PropertyArray(5).lngDat = 0 Then
                                                        If intItmp2 = 0 Then
                                                            lngCou = 0
                                                        Else
                                                            lngCou = intItmp2 - intItmp + 1
                                                        End If
                                                    Else
                                                        lngCou = PropertyArray(5).lngDat
                                                    End If
                                                    ' Applies the intPpr 3 rule in one expression,
                                                    ' starting from the snapshot: recorded step times
                                                    ' recorded pages, plus current step times remaining
                                                    ' pages.
                                                    PropertyArray(2).lngDat = intItmp + lngOutCou * (intOutPou - intOutPo1) + lngCou * (intPou - intOutPou)
                                                    PropertyArray(3).lngDat = intItmp2 + lngOutCou * (intOutPou - intOutPo1) + lngCou * (intPou - intOutPou)
                                            End Select
                                            ' Unlike the shared window, each slot's own pair is
                                            ' moved in place with +=, using that pair's own length
                                            ' as the step.
                                            Select Case intKpr
                                                Case 1
                                                Case 2
                                                    lngKou = PropertyArray(intSW1).lngDat - PropertyArray(intSW0).lngDat + 1
                                                    Select Case intindMax + (intRepSheet > 0)
                                                        Case 1, 2
                                                            PropertyArray(intSW0).lngDat += lngKou * intKou
                                                            PropertyArray(intSW1).lngDat += lngKou * intKou
                                                        Case 3
                                                            Select Case intInd
                                                                Case 2
                                                                    PropertyArray(intSW0).lngDat += lngKou * (intKou - 1)
                                                                    PropertyArray(intSW1).lngDat += lngKou * (intKou - 1)
                                                                Case Else
                                                                    PropertyArray(intSW0).lngDat += lngKou * intKou
                                                                    PropertyArray(intSW1).lngDat += lngKou * intKou
                                                            End Select
                                                        Case 4, 5
                                                            Select Case intInd
                                                                Case 2, 4, 6
                                                                    PropertyArray(intSW0).lngDat += lngKou * (intKou - 1)
                                                                    PropertyArray(intSW1).lngDat += lngKou * (intKou - 1)
                                                                Case Else
                                                                    PropertyArray(intSW0).lngDat += lngKou * intKou
                                                                    PropertyArray(intSW1).lngDat += lngKou * intKou
                                                            End Select
                                                    End Select
                                            End Select
                                            ' F100OutBar gets the slot number, lngCou and the
                                            ' intSon maximum computed in the first pass.
                                            If F100OutBar(Q000F, frm, wSheetExcel, wRangeExcel, intCou, lngCsr2, intVAL, lngCsr, intKYO, datSta, datEnd, lngCOL, lngMON, intPch, intKch, lngCou, lngMinCou, intSon, strException) = False Then
                                                F100OutSub = False
                                                Exit Function
                                            End If
                                    End Select

                                    ' My.Settings.Q000F_CyuShi is checked after each slot. When it
                                    ' is set, the remaining slots are skipped, but the cell is
                                    ' still blanked and the item loop carries on.
                                    If My.Settings.Q000F_CyuShi Then Exit Do
                                    intCou += 1
                                Loop While intCou <= 2

                                wRangeExcel.Value = ""

                        End Select

                    ' Code 103 takes its slot from PropertyArray(8). Values 0, 1 and 2 pass
                    ' through; anything else becomes -1, which skips the item entirely and leaves
                    ' the cell as it is.
                    Case 103
                        Select Case PropertyArray(8).lngDat
                            Case 0
                                intCou = 0
                            Case 1
                                intCou = 1
                            Case 2
                                intCou = 2
                            Case Else
                                intCou = -1
                        End Select
                        If intCou > -1 Then
                            lngCOL = wRangeExcel.Column
                            lngMON = wRangeExcel.Row
                            ' intDelNam is ByRef. The first code-103 item clears the cell and sets
                            ' the flag to -1, so later items in this call, and any later call
                            ' passed the same variable at -1, do not clear the cell again.
                            If intDelNam = 0 Then
                                wSheetExcel.Cells(lngMON, lngCOL).Value = ""
                                intDelNam = -1
                            End If

                            Select Case intPpr
                                Case 1
                                    lngOutCou = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                    intOutPou = intPou
                                    intOutPo1 = intPou
                                    intOutInd = intInd
                                Case 2
                                    If PropertyArray(5).lngDat = 0 Then
                                        If PropertyArray(3).lngDat = 0 Then
                                            lngCou = 0
                                        Else
                                            lngCou = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                        End If
                                    Else
                                        lngCou = PropertyArray(5).lngDat
                                    End If
                                    Select Case intindMax
                                        Case 2
                                            PropertyArray(2).lngDat += lngCou * intPou
                                            PropertyArray(3).lngDat += lngCou * intPou
                                        Case Is > 2
                                            PropertyArray(2).lngDat += lngCou * (intPou - 1)
                                            PropertyArray(3).lngDat += lngCou * (intPou - 1)
                                    End Select
                                    lngOutCou = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                    intOutPou = intPou
                                    intOutInd = intInd
                                Case 3
                                    If PropertyArray(5).lngDat = 0 Then
                                        If PropertyArray(3).lngDat = 0 Then
                                            lngCou = 0
                                        Else
                                            lngCou = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                        End If
                                    Else
                                        lngCou = PropertyArray(5).lngDat
                                    End If
                                    PropertyArray(2).lngDat += lngOutCou * (intOutPou - intOutPo1)
                                    PropertyArray(2).lngDat += lngCou * (intPou - intOutPou)
                                    PropertyArray(3).lngDat += lngOutCou * (intOutPou - intOutPo1)
                                    PropertyArray(3).lngDat += lngCou * (intPou - intOutPou)
                            End Select
                            ' intKpr 2 moves the PropertyArray(9)/(10) pair by its own length,
                            ' using the same selector rule as code 101. PropertyArray(9) is also
                            ' the value tested at the top of the loop when deciding AfterTable
                            ' rows, so moving it changes that test for later items.
                            Select Case intKpr
                                Case 1
                                Case 2
                                    lngKou = PropertyArray(10).lngDat - PropertyArray(9).lngDat + 1
                                    Select Case intindMax + (intRepSheet > 0)
                                        Case 1, 2
                                            PropertyArray(9).lngDat += lngKou * intKou
                                            PropertyArray(10).lngDat += lngKou * intKou
                                        Case 3
                                            Select Case intInd
                                                Case 2
                                                    PropertyArray(9).lngDat += lngKou * (intKou - 1)
                                                    PropertyArray(10).lngDat += lngKou * (intKou - 1)
                                                Case Else
                                                    PropertyArray(9).lngDat += lngKou * intKou
                                                    PropertyArray(10).lngDat += lngKou * intKou
                                            End Select
                                        Case 4, 5
                                            Select Case intInd
                                                Case 2, 4, 6
                                                    PropertyArray(9).lngDat += lngKou * (intKou - 1)
                                                    PropertyArray(10).lngDat += lngKou * (intKou - 1)
                                                Case Else
                                                    PropertyArray(9).lngDat += lngKou * intKou
                                                    PropertyArray(10).lngDat += lngKou * intKou
                                            End Select
                                    End Select
                            End Select
                            ' F100OutSuu receives the slot, lngCou and lngMinCou, but not
                            ' intOutMode.
                            If F100OutSuu(Q000F, frm, wSheetExcel, wRangeExcel, intCou, lngCsr2, intVAL, lngCsr, intKYO, datSta, datEnd, lngCOL, lngMON, intPch, intKch, lngCou, lngMinCou, strException) = False Then
                                F100OutSub = False
                                Exit Function
                            End If
                        End If

                    ' Code 104 acts only for negative intKYO. In that case the cell is blanked
                    ' after processing, even when PropertyArray(8) gives no valid slot.
                    Case 104
                        If intKYO < 0 Then
                            Select Case PropertyArray(8).lngDat
                                Case 0
                                    intCou = 0
                                Case 1
                                    intCou = 1
                                Case 2
                                    intCou = 2
                                Case Else
                                    intCou = -1
                            End Select
                            If intCou > -1 Then
                                ' The snapshot feeds only the intPpr 2 branch, which rebuilds the
                                ' window from it. The intPpr 3 branch here adds to the current
                                ' values instead.
                                intItmp = PropertyArray(2).lngDat
                                intItmp2 = PropertyArray(3).lngDat

                                intSon = 0

                                lngCOL = wRangeExcel.Column
                                lngMON = wRangeExcel.Row

                                Select Case intPpr
                                    Case 1
                                        lngOutCou = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                        intOutPou = intPou
                                        intOutPo1 = intPou
                                        intOutInd = intInd
                                    Case 2
                                        If PropertyArray(5).lngDat = 0 Then
                                            If intItmp2 = 0 Then
                                                lngCou = 0
                                            Else
                                                lngCou = intItmp2 - intItmp + 1
                                            End If
                                        Else
                                            lngCou = PropertyArray(5).lngDat
                                        End If
                                        Select Case intindMax
                                            Case 2
                                                PropertyArray(2).lngDat = intItmp + lngCou * intPou
                                                PropertyArray(3).lngDat = intItmp2 + lngCou * intPou
                                            Case Is > 2
                                                PropertyArray(2).lngDat = intItmp + lngCou * (intPou - 1)
                                                PropertyArray(3).lngDat = intItmp2 + lngCou * (intPou - 1)
                                        End Select
                                        lngOutCou = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                        intOutPou = intPou
                                        intOutInd = intInd
                                    Case 3
                                        If PropertyArray(5).lngDat = 0 Then
                                            If intItmp2 = 0 Then
                                                lngCou = 0
                                            Else
                                                lngCou = intItmp2 - intItmp + 1
                                            End If
                                        Else
                                            lngCou = PropertyArray(5).lngDat
                                        End If
                                        PropertyArray(2).lngDat += lngOutCou * (intOutPou - intOutPo1)
                                        PropertyArray(2).lngDat += lngCou * (intPou - intOutPou)
                                        PropertyArray(3).lngDat += lngOutCou * (intOutPou - intOutPo1)
                                        PropertyArray(3).lngDat += lngCou * (intPou - intOutPou)
                                End Select
                                Select Case intKpr
                                    Case 1
                                    Case 2
                                        lngKou = PropertyArray(10).lngDat - PropertyArray(9).lngDat + 1
                                        Select Case intindMax + (intRepSheet > 0)
                                            Case 1, 2
                                                PropertyArray(9).lngDat += lngKou * intKou
                                                PropertyArray(10).lngDat += lngKou * intKou
                                            Case 3
                                                Select Case intInd
                                                    Case 2
                                                        PropertyArray(9).lngDat += lngKou * (intKou - 1)
                                                        PropertyArray(10).lngDat += lngKou * (intKou - 1)
                                                    Case Else
                                                        PropertyArray(9).lngDat += lngKou * intKou
                                                        PropertyArray(10).lngDat += lngKou * intKou
                                                End Select
                                            Case 4, 5
                                                Select Case intInd
                                                    Case 2, 4, 6
                                                        PropertyArray(9).lngDat += lngKou * (intKou - 1)
                                                        PropertyArray(10).lngDat += lngKou * (intKou - 1)
                                                    Case Else
                                                        PropertyArray(9).lngDat += lngKou * intKou
                                                        PropertyArray(10).lngDat += lngKou * intKou
                                                End Select
                                        End Select
                                End Select
                                ' F100OutNet gets intOutMode in addition to the slot, lngCou and
                                ' lngMinCou.
                                If F100OutNet(Q000F, frm, wSheetExcel, wRangeExcel, intCou, lngCsr2, intVAL, lngCsr, intKYO, datSta, datEnd, lngCOL, lngMON, intPch, intKch, intOutMode, lngCou, lngMinCou, strException) = False Then
                                    F100OutSub = False
                                    Exit Function
                                End If
                            End If
                            wRangeExcel.Value = ""
                        End If

                    ' With negative intKYO, code 105 walks the three slots and outputs those whose
                    ' value is -1. With intKYO 0 or above, it outputs a single slot taken from
                    ' PropertyArray(8).
                    Case 105
                        If intKYO < 0 Then
                            intItmp = PropertyArray(2).lngDat
                            intItmp2 = PropertyArray(3).lngDat
                            intSon = 0
                            intCou = 0
                            Do
                                ' Counts the slots whose value is 1 into intSon and skips values 0
                                ' and 2, so slot values 1, 2 and 1 give 2.
                                Select Case PropertyArray(intCou * 19 + 8).lngDat
                                    Case 0, 2
                                    Case 1
                                        intSon += 1
                                End Select
                                intCou += 1
                            Loop While intCou <= 2

                            intCou = 0
                            Do
                                lngCOL = wRangeExcel.Column
                                lngMON = wRangeExcel.Row
                                ' Only slots holding -1 are output here; a slot holding 1 was
                                ' counted above but is not output in this loop.
                                Select Case PropertyArray(intCou * 19 + 8).lngDat
                                    Case 0
                                    Case -1
                                        Select Case intKpr
                                            Case 1
                                            Case 2
                                                ' Under intKpr 2, the shared window is reset from
                                                ' the snapshot for each -1 slot and moved by lngKou
                                                ' times intKou. lngKou is PropertyArray(5) when
                                                ' non-zero; otherwise it is the snapshot length, or
                                                ' 0 when the current PropertyArray(3) is 0. For
                                                ' example, snapshot 1 to 10 with intKou 2 sets the
                                                ' window to 21 to 30.
                                                If PropertyArray(5).lngDat = 0 Then
                                                    If PropertyArray(3).lngDat = 0 Then
                                                        lngKou = 0
                                                    Else
                                                        lngKou = intItmp2 - intItmp + 1
                                                    End If
                                                Else
                                                    lngKou = PropertyArray(5).lngDat
                                                End If
                                                PropertyArray(2).lngDat = intItmp + lngKou * intKou
                                                PropertyArray(3).lngDat = intItmp2 + lngKou * intKou
                                        End Select
                                        If F100OutGrf(Q000F, frm, wSheetExcel, wRangeExcel, intCou, lngCsr2, intVAL, lngCsr, intKYO, datSta, datEnd, lngCOL, lngMON, intPch, intKch, strException) = False Then
                                            F100OutSub = False
                                            Exit Function
                                        End If
                                End Select
                                ' The same cancellation check as in code 102 ends the slot loop
                                ' early, and the cell is still blanked.
                                If My.Settings.Q000F_CyuShi Then Exit Do
                                intCou += 1
                            Loop While intCou <= 2
                            wRangeExcel.Value = ""
                        Else
                            ' For intKYO 0 or above, the cell position and slot are taken first. A
                            ' slot outside 0 to 2 skips the item without blanking the cell.
                            lngCOL = wRangeExcel.Column
                            lngMON = wRangeExcel.Row
                            Select Case PropertyArray(8).lngDat
                                Case 0
                                    intCou = 0
                                Case 1
                                    intCou = 1
                                Case 2
                                    intCou = 2
                                Case Else
                                    intCou = -1
                            End Select
                            If intCou > -1 Then
                                strCont = Choose(intKYO \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(intKYO Mod 1000, "000")
                                ' PropertyArray(1) chooses the adjustment. A value of 0 applies
                                ' the usual intPpr rules, and 1 moves the window under intKpr 2.
                                ' Any other value leaves the window unmoved before F100OutRit.
                                Select Case PropertyArray(1).lngDat
                                    Case 0
                                        Select Case intPpr
                                            Case 1
                                                lngOutCou = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                                intOutPou = intPou
                                                intOutPo1 = intPou
                                                intOutInd = intInd
                                            Case 2
                                                If PropertyArray(5).lngDat = 0 Then
                                                    If PropertyArray(3).lngDat = 0 Then
                                                        lngCou = 0
                                                    Else
                                                        lngCou = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                                    End If
                                                Else
                                                    lngCou = PropertyArray(5).lngDat
                                                End If
                                                Select Case intindMax
                                                    Case 2
                                                        PropertyArray(2).lngDat += lngCou * intPou
                                                        PropertyArray(3).lngDat += lngCou * intPou
                                                    Case Is > 2
                                                        PropertyArray(2).lngDat += lngCou * (intPou - 1)
                                                        PropertyArray(3).lngDat += lngCou * (intPou - 1)
                                                End Select
                                                lngOutCou = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                                intOutPou = intPou
                                                intOutInd = intInd
                                            Case 3
                                                If PropertyArray(5).lngDat = 0 Then
                                                    If PropertyArray(3).lngDat = 0 Then
                                                        lngCou = 0
                                                    Else
                                                        lngCou = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                                    End If
                                                Else
                                                    lngCou = PropertyArray(5).lngDat
                                                End If
                                                PropertyArray(2).lngDat += lngOutCou * (intOutPou - intOutPo1)
                                                PropertyArray(2).lngDat += lngCou * (intPou - intOutPou)
                                                PropertyArray(3).lngDat += lngOutCou * (intOutPou - intOutPo1)
                                                PropertyArray(3).lngDat += lngCou * (intPou - intOutPou)
                                        End Select
                                    ' This case ignores intPpr and uses lngCou, not lngKou, as its
                                    ' step, so it is the caller's lngCou that gets updated.
                                    Case 1
                                        Select Case intKpr
                                            Case 1
                                            Case 2
                                                If PropertyArray(5).lngDat = 0 Then
                                                    If PropertyArray(3).lngDat = 0 Then
                                                        lngCou = 0
                                                    Else
                                                        lngCou = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                                    End If
                                                Else
                                                    lngCou = PropertyArray(5).lngDat
                                                End If
                                                ' Here the step count depends on intindMax alone,
                                                ' with no intRepSheet adjustment. intindMax 1 uses
                                                ' intKou steps, values above 1 use intKou - 1, and 0
                                                ' or less moves nothing.
                                                Select Case intindMax
                                                    Case 1
                                                        PropertyArray(2).lngDat += lngCou * intKou
                                                        PropertyArray(3).lngDat += lngCou * intKou
                                                    Case Is > 1
                                                        PropertyArray(2).lngDat += lngCou * (intKou - 1)
                                                        PropertyArray(3).lngDat += lngCou * (intKou - 1)
                                                End Select
                                        End Select
                                End Select
                                If F100OutRit(Q000F, frm, wSheetExcel, wRangeExcel, intCou, lngCsr2, intVAL, lngCsr, intKYO, datSta, datEnd, lngCOL, lngMON, intPch, intKch, intOutMode, lngCou, lngMinCou, strException) = False Then
                                    F100OutSub = False
                                    Exit Function
                                End If
                            End If
                        End If
                End Select

                ' Pops the next token for the loop condition, in the same way as before the loop
                ' started.
                If VB.InStr(strBLKNAM, ":") <> 0 Then
                    strItmp = VB.Left(strBLKNAM, VB.InStr(strBLKNAM, ":") - 1)
                    strBLKNAM = VB.Mid(strBLKNAM, VB.InStr(strBLKNAM, ":") + 1)
                Else
                    strItmp = strBLKNAM
                    strBLKNAM = ""
                End If
            Loop

            ' The cell's comment is touched only in add mode. If any item requested a comment, the
            ' comment text is replaced with the current PrintComment_Count, for example "3" after
            ' three requests since the count was last reset elsewhere. Otherwise the comment is
            ' deleted.
            If intOutMode = 0 Then
                If strCommentExists Then
                    wRangeExcel.Comment.Text(My.Settings.PrintComment_Count.ToString())
                Else
                    wRangeExcel.Comment.Delete()
                End If
            End If

        Catch ex As Exception
            ' Any exception that reaches this Catch is logged with code 7. That includes a failed
            ' CInt on a bad token and exceptions thrown by an F100Out routine or an Out_ writer
            ' outside the per-query blocks.
            Call Log(7, ex.Message, EventLogEntryType.Error)
            strException = ex.Message
            F100OutSub = False
            Exit Function
        End Try

        ' Reached only when every token was processed or the list was empty.
        F100OutSub = True
    End Function

End Module
