' Fills one Excel cell of a report from database records. The cell's item IDs come either from the
' cell's own comment (intOutMode 0) or from strAvn (intOutMode 1), as a colon-separated list. For
' each ID, Pro_Get yields a table kind (arMm), record key (arIO), key part (arNo) and field code
' (arFd), and Get_Control yields a control kind; together they pick a branch that reads one row
' from a t_NNNN table and writes it through Value_Set, Out_tin, Out_ima or Out_null. The arMm 40
' branch with no record part instead moves the repeating-area rows held in the shared
' PropertyArray and hands off to E300OutHyo. Results flow back to the caller through ByRef
' counters and AfterTable, AutoTable and TempTable.
Imports ADODB
Imports V6 = Microsoft.VisualBasic.Compatibility.VB6.Support
Partial Module E300B

    ''' <summary>
    ''' Returns True once every ID in the list has been handled, and False on the first failure,
    ''' with the message left in strException. Besides the cell, it changes PropertyArray entries 2
    ''' and 3, the three DataTables and the ByRef values lngDelOld, lngDelNew, lngOutCou, intOutPou,
    ''' intOutInd and intEnd, which later calls read back.
    ''' </summary>
    Public Function E300OutSub( _
            ByRef Q000F As Q000F, _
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
            ByRef intPch As Short, _
            ByRef intPpr As Short, _
            ByRef intOutMode As Short, _
            ByRef lngMinCou As Integer, _
            ByRef strAvn As String, _
            ByRef lngDelOld As Integer, _
            ByRef lngDelNew As Integer, _
            ByRef lngOutCou As Integer, _
            ByRef intOutPou As Short, _
            ByRef intOutInd As Short, _
            ByRef intEnd As Integer, _
            ByRef strException As String) As Boolean

        ' Pro_Get fills arNo, arMm, arIO and arFd for the current ID. arMm picks the branch below,
        ' and is forced to -1 to skip database output. arFd packs a column-type index in its
        ' thousands and a column number below that.
        Dim arNo As Byte
        Dim arMm As Integer
        Dim arIO As Integer
        Dim arFd As Integer
        ' A single wrapper instance is reused for every query in the loop; each branch closes its
        ' recordset in a Finally block before the next ID is read.
        Dim Recordset As New ADODB_Processing.Recordset
        ' Seven-part search key for AutoTable, in the order MID, arNo, arMm, arIO, field 0, then
        ' two text parts such as "cell" with a page number or "Size" with "Old" or "New".
        Dim avnAry(6) As Object
        Dim blnRep As Boolean
        Dim intInx As Integer
        Dim intCol As Integer
        Dim intRow As Integer
        ' Holder array for the recordset that Recordset.Open fills; element 0 is the only slot
        ' used.
        Dim ADOAccess(0) As ADODB.Recordset
        Dim fltSizeCol As Single
        Dim fltSizeRow As Single
        Dim strMerge As String
        Dim strControl As String
        Dim strFld As String
        Dim drAvn As DataRow
        ' Six-part search key for TempTable: the same first five parts as avnAry, then one text
        ' part, either the current ID or "Rows".
        Dim avnAry0(5) As Object
        Dim drTemp As DataRow
        Dim strAvnFld As String
        Dim strAvnTed As String = ""
        Dim strAvnSql As String
        Dim drPlus As DataRow
        Dim drX As DataRow
        Dim drModPlus As DataRow
        Dim varRet As Object

        Try

            ' Shows the control's Tag with the current cell's text on a second line; each call
            ' overwrites the previous display.
            Q000F.VSE(0).Text = Q000F.VSE(0).Tag & vbCr & wRangeExcel.Text

            ' In mode 0 the ID list is read from the cell comment. A cell without a comment has no
            ' Comment object, so the read throws and the outer handler returns False.
            Select Case intOutMode
                Case 0

                    'Mode: Output by Forms
                    '出力形式　＝　画面モード時

                    strAvnTed = wRangeExcel.Comment.Text
                Case 1

                    'Mode: customer output format
                    '出力形式　＝　新規モード時

                    strAvnTed = strAvn
            End Select

            ' Splits off the first ID. For "12:34:56" this gives strAvnFld "12" and leaves
            ' "34:56"; for "12" alone it gives "12" and leaves "".
            If InStr(strAvnTed, ":") <> 0 Then
                strAvnFld = Left(strAvnTed, InStr(strAvnTed, ":") - 1)
                strAvnTed = Mid(strAvnTed, InStr(strAvnTed, ":") + 1)
            Else
                strAvnFld = strAvnTed
                strAvnTed = ""
            End If

            ' The loop ends when the next ID is empty. An empty list processes nothing, and a list
            ' starting with ":" stops before its first real ID. A non-numeric ID makes CInt throw,
            ' which ends in the outer handler.
            While Len(strAvnFld) > 0

                Call Pro_Get(frm.lngMID, CInt(strAvnFld), arNo, arMm, arIO, arFd)

                ' The control kind decides whether the cell's position is only recorded in
                ' AfterTable, or whether database output follows in the arMm branch.
                strControl = Get_Control(arNo, arMm, arIO, arFd)

                Select Case strControl

                    ' Checkbox, combo and ole_command cells are recorded in AfterTable only in
                    ' mode 0. Mode 1 falls through with arMm unchanged, so the database branch
                    ' writes them.
                    Case "checkbox", "combo", "ole_command"

                        Select Case intOutMode
                            Case 0

                                intCol = wRangeExcel.Column
                                intRow = wRangeExcel.Row

                                drTemp = AfterTable.NewRow
                                drTemp("lngIID") = CLng(strAvnFld)
                                drTemp("lngCol") = intCol
                                drTemp("lngRow") = intRow
                                AfterTable.Rows.Add(drTemp)

                                ' In mode 0, checkbox and combo cells get arMm = -1, so the arMm
                                ' switch skips them and only their AfterTable position stays. An
                                ' ole_command cell keeps its arMm and still reaches the database
                                ' branch.
                                Select Case strControl
                                    Case "checkbox", "combo"

                                        arMm = -1

                                    Case "ole_command"

                                End Select
                            Case 1

                        End Select
                    Case Else

                        ' Other controls are recorded in AfterTable only when
                        ' PropertyArray(9).lngDat is -1 and the mode is 0. Mode 1, any other mode
                        ' and any other flag value skip the record via the label.
                        Select Case PropertyArray(9).lngDat
                            Case 0
                            Case -1

                                Select Case intOutMode
                                    Case 0

                                    Case 1
                                        GoTo Line_Aine
                                    Case Else
                                        GoTo Line_Aine
                                End Select

                                intCol = wRangeExcel.Column
                                intRow = wRangeExcel.Row

                                drTemp = AfterTable.NewRow
                                drTemp("lngIID") = CLng(strAvnFld)
                                drTemp("lngCol") = intCol
                                drTemp("lngRow") = intRow
                                AfterTable.Rows.Add(drTemp)
Line_Aine:
                        End Select
                End Select

                ' arMm chooses the table and filter: 10 reads the form-level record, 30 to 38 read
                ' by arNo and arIO, 40 and 50 read by arNo plus a split arIO, and -1 or any other
                ' value writes nothing for this ID.
                Select Case arMm

                    Case -1

                    Case 10

                        ' The table name is "t_" plus arMm padded to four digits, here t_0010. The
                        ' tool filter is frm.intTool plus 20, and the row is matched on the user
                        ' and the form's MID only.
                        strAvnSql = SQL_SELECT_FROM("t_" & V6.Format(arMm, "0000")) & " WHERE tin000 = " & frm.intTool + 20 & " AND int000 = " & frm.lngUID & _
                                                                                " AND int001 = " & frm.lngMID
                        ' A failed open is logged as a warning with the wrapper's message, and the
                        ' function stops with False. Only the first returned row is read.
                        If Recordset.Open( _
                                My.Settings.ADODB_ConnectionClass, _
                                ADOAccess(0), _
                                strAvnSql, _
                                ADODB.CursorTypeEnum.adOpenForwardOnly, _
                                ADODB.LockTypeEnum.adLockReadOnly, _
                                -1) = True Then
                            With ADOAccess(0)
                                Try
                                    ' An empty result leaves the cell as it was. A row whose
                                    ' chosen field is DBNull blanks the cell.
                                    If (.BOF = False) And (.EOF = False) Then

                                        ' Builds the column name from arFd. The thousands digit
                                        ' plus one indexes the prefix list and the remainder
                                        ' becomes three digits: 3020 gives "sin020", 6021 gives
                                        ' "vch021", and 0007 gives "tin007".
                                        strFld = Choose(((arFd \ 1000) + 1), "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & V6.Format(arFd Mod 1000, "000")
                                        If IsDBNull(.Fields(strFld).Value) = False Then
                                            varRet = Value_Set(arNo, arMm, arIO, arFd, .Fields(strFld).Value)
                                            ' Three field codes get output rules driven by the
                                            ' PrintOut, PrintMode and PrintComment settings. Any
                                            ' nonzero PrintOut blanks all three cells.
                                            Select Case arFd
                                                Case 3020  'Main code title
                                                    ' For 3020, PrintMode 0 or 1 writes the value as is,
                                                    ' and PrintMode 2 adds the page offset intPou. A
                                                    ' value of 100 with intPou 2 prints 102 when the
                                                    ' value is numeric. Any other PrintMode leaves the
                                                    ' cell untouched.
                                                    If My.Settings.PrintOut = 0 Then
                                                        Select Case My.Settings.PrintMode
                                                            Case 0, 1
                                                                wRangeExcel.Value = varRet
                                                            Case 2
                                                                wRangeExcel.Value = varRet + intPou
                                                        End Select
                                                    Else
                                                        wRangeExcel.Value = ""
                                                    End If
                                                    ' Each comment written by E900Com bumps the shared
                                                    ' PrintComment_Count and sets blnRep. That keeps the
                                                    ' cell's comment at the end of the run instead of
                                                    ' deleting it.
                                                    If My.Settings.PrintComment = True Then
                                                        blnRep = True
                                                        My.Settings.PrintComment_Count = My.Settings.PrintComment_Count + 1
                                                        Call E900Com(frm, 3020, wSheetExcel, wRangeExcel, strAvnFld)
                                                    End If
                                                ' For 3021, PrintMode 0 always adds intPou.
                                                ' PrintMode 1 adds it only when intPou is positive
                                                ' or intPch is -1, and otherwise blanks the cell.
                                                ' PrintMode 2 always blanks it.
                                                Case 3021  'Commitment bug
                                                    If My.Settings.PrintOut = 0 Then
                                                        Select Case My.Settings.PrintMode
                                                            Case 0
                                                                wRangeExcel.Value = varRet + intPou
                                                            Case 1
                                                                If intPou > 0 Then
                                                                    wRangeExcel.Value = varRet + intPou
                                                                ElseIf intPch = -1 Then
                                                                    wRangeExcel.Value = varRet + intPou
                                                                Else
                                                                    wRangeExcel.Value = ""
                                                                End If
                                                            Case 2
                                                                wRangeExcel.Value = ""
                                                        End Select
                                                    Else
                                                        wRangeExcel.Value = ""
                                                    End If

                                                    If My.Settings.PrintComment = True Then
                                                        blnRep = True
                                                        My.Settings.PrintComment_Count = My.Settings.PrintComment_Count + 1
                                                        Call E900Com(frm, 3021, wSheetExcel, wRangeExcel, strAvnFld)
                                                    End If
                                                ' Same PrintMode 1 rule as 3021, but the value is
                                                ' written without adding intPou.
                                                Case 6021  'PCP budjet
                                                    If My.Settings.PrintOut = 0 Then
                                                        Select Case My.Settings.PrintMode
                                                            Case 0
                                                                wRangeExcel.Value = varRet
                                                            Case 1
                                                                If intPou > 0 Then
                                                                    wRangeExcel.Value = varRet
                                                                ElseIf intPch = -1 Then
                                                                    wRangeExcel.Value = varRet
                                                                Else
                                                                    wRangeExcel.Value = ""
                                                                End If
                                                            Case 2
                                                                wRangeExcel.Value = ""
                                                        End Select
                                                    Else
                                                        wRangeExcel.Value = ""
                                                    End If
                                                    If My.Settings.PrintComment = True Then
                                                        blnRep = True
                                                        My.Settings.PrintComment_Count = My.Settings.PrintComment_Count + 1
                                                        Call E900Com(frm, 6021, wSheetExcel, wRangeExcel, strAvnFld)
                                                    End If
                                                ' Every other field code is written straight from
                                                ' Value_Set with no print settings applied.
                                                Case Else
                                                    wRangeExcel.Value = varRet
                                            End Select
                                        Else
                                            wRangeExcel.Value = ""
                                        End If
                                    End If
                                Catch ex As Exception
                                    ' Log code 1 marks a failure while reading the form-level
                                    ' record. Codes 1 to 9 each mark one site in this function:
                                    ' odd codes are exceptions and even codes are failed opens.
                                    Call Log(1, ex.Message, EventLogEntryType.Error)
                                    strException = ex.Message
                                    Return False
                                Finally
                                    ' Runs on every exit from the Try, including the Return False
                                    ' paths, so the recordset is closed before the function
                                    ' leaves.
                                    Recordset.Close(ADOAccess(0))
                                End Try
                            End With
                        Else
                            Call Log(2, Recordset.Exception, EventLogEntryType.Warning)
                            strException = Recordset.Exception
                            Return False
                        End If

                    ' Table kinds 30 to 38 use their own table number and match the row on arNo
                    ' and on the whole arIO.
                    Case 30 To 38

                        strAvnSql = SQL_SELECT_FROM("t_" & V6.Format(arMm, "0000")) & " WHERE tin000 = " & frm.intTool + 20 & " AND int000 = " & frm.lngUID & _
                                    " AND tin001 = " & arNo & " AND int001 = " & arIO
                        If Recordset.Open( _
                                My.Settings.ADODB_ConnectionClass, _
                                ADOAccess(0), _
                                strAvnSql, _
                                ADODB.CursorTypeEnum.adOpenForwardOnly, _
                                ADODB.LockTypeEnum.adLockReadOnly, _
                                -1) = True Then
                            With ADOAccess(0)
                                Try
                                    If (.BOF = False) And (.EOF = False) Then
                                        strFld = Choose(((arFd \ 1000) + 1), "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & V6.Format(arFd Mod 1000, "000")

                                        ' Here the control kind, not the field code, picks the
                                        ' writer. Checkbox and combo go to Out_tin, ole_command
                                        ' goes to Out_ima in mode 1 only, and all others get a
                                        ' plain value.
                                        Select Case strControl

                                            Case "checkbox", "combo"

                                                intCol = wRangeExcel.Column
                                                intRow = wRangeExcel.Row

                                                ' Out_tin reports failure by returning False and
                                                ' setting strException, which is passed straight up.
                                                If Out_tin(frm, .Fields(strFld).Value, arNo, arMm, arIO, arFd, wSheetExcel, wRangeExcel, intCol, intRow, strException) = True Then
                                                Else
                                                    Return False
                                                End If

                                            Case "ole_command"

                                                intCol = wRangeExcel.Column
                                                intRow = wRangeExcel.Row

                                                Select Case intOutMode
                                                    Case 0

                                                    Case 1

                                                        If Out_ima(frm, .Fields(strFld).Value, arNo, arMm, arIO, arFd, wSheetExcel, wRangeExcel, intCol, intRow, strException) = False Then
                                                            Return False
                                                        End If
                                                End Select

                                            Case Else
                                                If IsDBNull(.Fields(strFld).Value) = False Then
                                                    varRet = Value_Set(arNo, arMm, arIO, arFd, .Fields(strFld).Value)
                                                Else
                                                    varRet = ""
                                                End If

                                                wRangeExcel.Value = varRet

                                                ' A blank value in mode 1 is passed to Out_null with
                                                ' the cell's position. In mode 0 the blank cell is
                                                ' left as written.
                                                If Len(varRet) = 0 Then
                                                    intCol = wRangeExcel.Column
                                                    intRow = wRangeExcel.Row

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
                                    Call Log(3, ex.Message, EventLogEntryType.Error)
                                    strException = ex.Message
                                    Return False
                                Finally
                                    Recordset.Close(ADOAccess(0))
                                End Try
                            End With
                        Else
                            Call Log(4, Recordset.Exception, EventLogEntryType.Warning)
                            strException = Recordset.Exception
                            Return False
                        End If

                    ' A nonzero part of arIO below 1000 means a record read. A multiple of 1000
                    ' selects the repeating-area sizing and positioning path in the Else branch.
                    Case 40
                        If (arIO Mod 1000) > 0 Then
                            ' Image fields, those with thousands digit 5, come from the table
                            ' whose number ends in 5 within the same block of ten. arMm 40 reads
                            ' t_0045, and any other field reads t_0040.
                            Select Case arFd \ 1000
                                Case 5
                                    strAvnSql = SQL_SELECT_FROM("t_" & V6.Format(((arMm \ 10) * 10) + 5, "0000"))
                                Case Else
                                    strAvnSql = SQL_SELECT_FROM("t_" & V6.Format(arMm, "0000"))
                            End Select

                            ' arIO is split into a thousands part and a remainder: 2003 matches
                            ' int001 = 2000 and int002 = 3.
                            strAvnSql = strAvnSql & " WHERE tin000 = " & frm.intTool + 20 & " AND int000 = " & frm.lngUID & _
                                " AND tin001 = " & arNo & " AND int001 = " & (arIO \ 1000) * 1000 & " AND int002 = " & arIO Mod 1000


                            If Recordset.Open( _
                                    My.Settings.ADODB_ConnectionClass, _
                                    ADOAccess(0), _
                                    strAvnSql, _
                                    ADODB.CursorTypeEnum.adOpenForwardOnly, _
                                    ADODB.LockTypeEnum.adLockReadOnly, _
                                    -1) = True Then
                                With ADOAccess(0)
                                    Try
                                        If (.BOF = False) And (.EOF = False) Then
                                            strFld = Choose(((arFd \ 1000) + 1), "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & V6.Format(arFd Mod 1000, "000")

                                            ' In this branch the field's type, taken from the
                                            ' thousands digit of arFd, picks the writer: 0 goes to
                                            ' Out_tin, 5 goes to Out_ima in mode 1 only, and all
                                            ' others get a plain value.
                                            Select Case arFd \ 1000

                                                Case 0
                                                    intCol = wRangeExcel.Column
                                                    intRow = wRangeExcel.Row

                                                    If Out_tin(frm, .Fields(strFld).Value, arNo, arMm, arIO, arFd, wSheetExcel, wRangeExcel, intCol, intRow, strException) = True Then
                                                    Else
                                                        Return False
                                                    End If
                                                Case 5
                                                    intCol = wRangeExcel.Column
                                                    intRow = wRangeExcel.Row

                                                    Select Case intOutMode
                                                        Case 0

                                                        Case 1
                                                            If Out_ima(frm, .Fields(strFld).Value, arNo, arMm, arIO, arFd, wSheetExcel, wRangeExcel, intCol, intRow, strException) = False Then
                                                                Return False
                                                            End If
                                                    End Select
                                                Case Else

                                                    If IsDBNull(.Fields(strFld).Value) = False Then
                                                        varRet = Value_Set(arNo, arMm, arIO, arFd, .Fields(strFld).Value)
                                                    Else
                                                        varRet = ""
                                                    End If
                                                    wRangeExcel.Value = varRet

                                                    If Len(varRet) = 0 Then
                                                        intCol = wRangeExcel.Column
                                                        intRow = wRangeExcel.Row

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
                                        Call Log(5, ex.Message, EventLogEntryType.Error)
                                        strException = ex.Message
                                        Return False
                                    Finally
                                        Recordset.Close(ADOAccess(0))
                                    End Try
                                End With
                            Else
                                Call Log(6, Recordset.Exception, EventLogEntryType.Warning)
                                strException = Recordset.Exception
                                Return False
                            End If
                        Else
                            strFld = Choose(((arFd \ 1000) + 1), "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & V6.Format(arFd Mod 1000, "000")

                            ' The cell's position is kept for the TempTable row and for
                            ' E300OutHyo.
                            intCol = wRangeExcel.Column
                            intRow = wRangeExcel.Row

                            ' Under VB precedence this tests (PropertyArray(6).lngDat \ 1000) And
                            ' (PropertyArray(3).lngDat > 0). It holds when that quotient is
                            ' nonzero and entry 3 is positive. When it fails, lngDelOld and
                            ' lngDelNew keep the values they came in with.
                            If PropertyArray(6).lngDat \ 1000 And PropertyArray(3).lngDat > 0 Then
                                'Ale_Ima_Alv

                                avnAry(0) = frm.lngMID
                                avnAry(1) = arNo
                                avnAry(2) = arMm
                                avnAry(3) = arIO
                                avnAry(4) = 0
                                avnAry(5) = "cell"
                                avnAry(6) = intPou.ToString
                                ' The cell's size is stored once per form, record and page
                                ' (intPou). A later call for the same key keeps the first measured
                                ' size.
                                drAvn = AutoTable.Rows.Find(avnAry)
                                If drAvn Is Nothing Then
                                    drModPlus = AutoTable.NewRow
                                    drModPlus("lngMID") = frm.lngMID
                                    drModPlus("bytKub") = arNo
                                    drModPlus("lngTbl") = arMm
                                    drModPlus("lngRec") = arIO
                                    drModPlus("lngFie") = 0

                                    drModPlus("strTx0") = "cell"
                                    drModPlus("strTx1") = intPou.ToString

                                    ' PropertyArray(1).lngDat 0 stores a height and 1 stores a
                                    ' width. Any other value adds the row with lngDat unset.
                                    Select Case PropertyArray(1).lngDat
                                        Case 0
                                            With wSheetExcel
                                                If .Cells(intRow, intCol).MergeCells = True Then
                                                    strMerge = .Cells(intRow, intCol).MergeArea.Address
                                                    fltSizeRow = 0
                                                    intInx = intRow
                                                    ' This sums row heights from intRow downward while the
                                                    ' cell stays in the same merge area. It stops at the
                                                    ' first unmerged cell.
                                                    Do While wSheetExcel.Cells(intInx, intCol).MergeArea.Address = strMerge
                                                        fltSizeRow = fltSizeRow + wSheetExcel.Rows(intInx).RowHeight
                                                        intInx = intInx + 1
                                                        If wSheetExcel.Cells(intInx, intCol).MergeCells = False Then
                                                            Exit Do
                                                        End If
                                                    Loop

                                                Else
                                                    fltSizeRow = wSheetExcel.Rows(intRow).RowHeight
                                                End If
                                                drModPlus("lngDat") = fltSizeRow
                                            End With
                                        Case 1

                                            ' Sums column widths across the merge area. A cell
                                            ' merged over columns 3 to 5 adds the widths of 3, 4
                                            ' and 5, then stops when column 6 is unmerged or
                                            ' belongs to another area.
                                            With wSheetExcel
                                                If .Cells(intRow, intCol).MergeCells = True Then
                                                    strMerge = .Cells(intRow, intCol).MergeArea.Address
                                                    fltSizeCol = 0
                                                    intInx = intCol
                                                    Do While wSheetExcel.Cells(intRow, intInx).MergeArea.Address = strMerge
                                                        fltSizeCol = fltSizeCol + wSheetExcel.Columns(intInx).ColumnWidth
                                                        intInx = intInx + 1
                                                        If wSheetExcel.Cells(intRow, intInx).MergeCells = False Then
                                                            Exit Do
                                                        End If
                                                    Loop
                                                Else
                                                    fltSizeCol = wSheetExcel.Columns(intCol).ColumnWidth
                                                End If
                                                drModPlus("lngDat") = fltSizeCol
                                            End With


                                    End Select
                                    AutoTable.Rows.Add(drModPlus)
                                End If


                                avnAry0(0) = frm.lngMID
                                avnAry0(1) = arNo
                                avnAry0(2) = arMm
                                avnAry0(3) = arIO
                                avnAry0(4) = 0
                                avnAry0(5) = strAvnFld
                                ' Records where this ID's cell sits: its column when
                                ' PropertyArray(1).lngDat is 0, its row when it is 1. An existing
                                ' row is overwritten, so the latest cell wins.
                                drTemp = TempTable.Rows.Find(avnAry0)
                                If drTemp Is Nothing Then

                                    drX = TempTable.NewRow
                                    drX("lngMID") = frm.lngMID
                                    drX("bytKub") = arNo

                                    drX("lngTbl") = arMm
                                    drX("lngRec") = arIO
                                    drX("lngFie") = 0
                                    drX("strTxt") = strAvnFld

                                    Select Case PropertyArray(1).lngDat

                                        Case 0

                                            drX("lngDat") = intCol

                                        Case 1
                                            drX("lngDat") = intRow

                                    End Select

                                    TempTable.Rows.Add(drX)
                                Else

                                    drTemp.BeginEdit()
                                    Select Case PropertyArray(1).lngDat

                                        Case 0

                                            drTemp("lngDat") = intCol

                                        Case 1
                                            drTemp("lngDat") = intRow

                                    End Select
                                    drTemp.EndEdit()

                                End If

                                ' Reads the previously stored sizes keyed "Size"/"Old" and
                                ' "Size"/"New". A missing row counts as 0, so the first pass
                                ' shifts nothing.
                                avnAry(0) = frm.lngMID
                                avnAry(1) = arNo
                                avnAry(2) = arMm
                                avnAry(3) = arIO
                                avnAry(4) = 0
                                avnAry(5) = "Size"
                                avnAry(6) = "Old"

                                drAvn = AutoTable.Rows.Find(avnAry)

                                If drAvn Is Nothing Then
                                    lngDelOld = 0
                                Else
                                    lngDelOld = drAvn("lngDat")
                                End If

                                avnAry(0) = frm.lngMID
                                avnAry(1) = arNo
                                avnAry(2) = arMm
                                avnAry(3) = arIO
                                avnAry(4) = 0
                                avnAry(5) = "Size"
                                avnAry(6) = "New"

                                drAvn = AutoTable.Rows.Find(avnAry)

                                If drAvn Is Nothing Then
                                    lngDelNew = 0
                                Else
                                    lngDelNew = drAvn("lngDat")
                                End If

                            End If


                            ' This rewrites the start row in PropertyArray(2) and the end row in
                            ' PropertyArray(3) of the repeating area. Any other intPpr leaves them
                            ' unchanged, and intEnd keeps the value it came in with until
                            ' E300OutHyo resets it.
                            Select Case intPpr  'Potitioning Mode
                                Case 1

                                    ' For the first item (intInd 1) only the end row shrinks by
                                    ' lngDelNew. For later items intEnd is zeroed, so both rows
                                    ' move up by lngDelOld and the end row also by lngDelNew.
                                    Select Case intInd
                                        Case 1
                                            PropertyArray(3).lngDat = PropertyArray(3).lngDat - lngDelNew
                                        Case Else

                                            intEnd = 0

                                            PropertyArray(2).lngDat = PropertyArray(2).lngDat - lngDelOld + intEnd
                                            PropertyArray(3).lngDat = PropertyArray(3).lngDat - lngDelOld + intEnd - lngDelNew

                                    End Select
                                    ' The area's row count after the move, kept with the page and
                                    ' item numbers so that a later intPpr 3 call can continue from
                                    ' this position.
                                    lngOutCou = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                    intOutPou = intPou
                                    intOutInd = intInd
                                Case 2
                                    ' intEnd is the height of one repeat. It is
                                    ' PropertyArray(5).lngDat when that is nonzero, otherwise the
                                    ' current span of rows 2 to 3, or 0 when
                                    ' PropertyArray(3).lngDat is 0.
                                    Select Case PropertyArray(5).lngDat 'Added_Pd

                                        Case 0

                                            Select Case PropertyArray(3).lngDat 'Ale_Ima_Alv

                                                Case 0
                                                    intEnd = 0
                                                Case Else

                                                    intEnd = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1

                                            End Select
                                        Case Else

                                            intEnd = PropertyArray(5).lngDat

                                    End Select

                                    ' Moves the area down by one repeat for each page past the
                                    ' item's first. With start 10, end 12, intEnd 3, intPou 2,
                                    ' intInd 1 and no deletions, the multiplier is 2, so the area
                                    ' becomes rows 16 to 18 and lngOutCou is 3.
                                    PropertyArray(2).lngDat = PropertyArray(2).lngDat - lngDelOld + intEnd * (intPou - (intInd - 1))
                                    PropertyArray(3).lngDat = PropertyArray(3).lngDat - lngDelOld + intEnd * (intPou - (intInd - 1)) - lngDelNew

                                    lngOutCou = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1
                                    intOutPou = intPou
                                    intOutInd = intInd

                                ' intEnd is chosen as in mode 2, but the offset is built from the
                                ' lngOutCou, intOutPou and intOutInd left by an earlier mode 1 or
                                ' 2 call. That earlier call must have run first, and this mode
                                ' does not update those values.
                                Case 3
                                    Select Case PropertyArray(5).lngDat 'Added_Pd

                                        Case 0

                                            Select Case PropertyArray(3).lngDat 'Ale_Ima_Alv

                                                Case 0
                                                    intEnd = 0
                                                Case Else

                                                    intEnd = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1

                                            End Select
                                        Case Else

                                            intEnd = PropertyArray(5).lngDat

                                    End Select

                                    PropertyArray(2).lngDat = PropertyArray(2).lngDat - lngDelOld
                                    ' With start 10, end 12, lngOutCou 3, intOutPou 2 and
                                    ' intOutInd 1, this step adds 3 × 2 = 6. Then, with intEnd 3
                                    ' and intPou 4, the next step adds 3 × (4 − 2) = 6, so the
                                    ' start becomes 22 and the end 24.
                                    PropertyArray(2).lngDat = PropertyArray(2).lngDat + (lngOutCou * (intOutPou - (intOutInd - 1)))
                                    PropertyArray(2).lngDat = PropertyArray(2).lngDat + (intEnd * (intPou - intOutPou))
                                    PropertyArray(3).lngDat = PropertyArray(3).lngDat - lngDelOld
                                    PropertyArray(3).lngDat = PropertyArray(3).lngDat + (lngOutCou * (intOutPou - (intOutInd - 1)))
                                    PropertyArray(3).lngDat = PropertyArray(3).lngDat + (intEnd * (intPou - intOutPou)) - lngDelNew

                            End Select

                            ' E300OutHyo takes the moved area together with lngDelNew and intEnd.
                            ' Its failure ends this function with the message it left in
                            ' strException.
                            If E300OutHyo(Q000F, frm, wSheetExcel, wRangeExcel, AfterTable, AutoTable, TempTable, intMode, arNo, arMm, arIO, arFd, intCol, intRow, intPch, intOutMode, intPou, lngDelNew, intEnd, lngMinCou, strException) = False Then
                                Return False
                            End If

                            'Change shigaishisan size
                            If PropertyArray(6).lngDat \ 1000 And PropertyArray(3).lngDat > 0 Then
                                'Ale_Ima_Alv

                                avnAry(0) = frm.lngMID
                                avnAry(1) = arNo
                                avnAry(2) = arMm
                                avnAry(3) = arIO
                                avnAry(4) = 0
                                avnAry(5) = "Size"
                                avnAry(6) = "New"
                                ' Stores lngDelNew as it stands after E300OutHyo. The next call
                                ' for the same record then reads it back through the "Size"/"New"
                                ' lookup above.
                                drAvn = AutoTable.Rows.Find(avnAry)
                                If drAvn Is Nothing Then
                                    drPlus = AutoTable.NewRow
                                    drPlus("lngMID") = frm.lngMID
                                    drPlus("bytKub") = arNo
                                    drPlus("lngTbl") = arMm
                                    drPlus("lngRec") = arIO
                                    drPlus("lngFie") = 0
                                    drPlus("strTx0") = "Size"
                                    drPlus("strTx1") = "New"
                                    drPlus("lngDat") = lngDelNew
                                    AutoTable.Rows.Add(drPlus)
                                Else

                                    drAvn.BeginEdit()

                                    drAvn("lngDat") = lngDelNew

                                    drAvn.EndEdit()
                                End If

                                avnAry0(0) = frm.lngMID
                                avnAry0(1) = arNo
                                avnAry0(2) = arMm
                                avnAry0(3) = arIO
                                avnAry0(4) = 0
                                avnAry0(5) = "Rows"
                                drTemp = TempTable.Rows.Find(avnAry0)

                                If drTemp Is Nothing Then
                                    drX = TempTable.NewRow
                                    drX("lngMID") = frm.lngMID
                                    drX("bytKub") = arNo

                                    drX("lngTbl") = arMm
                                    drX("lngRec") = arIO
                                    drX("lngFie") = 0
                                    drX("strTxt") = "Rows"
                                    ' Saves the area's final row count, end minus start plus one,
                                    ' under the "Rows" key, replacing any earlier value.
                                    drX("lngDat") = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1


                                    TempTable.Rows.Add(drX)
                                Else

                                    drTemp.BeginEdit()

                                    drTemp("lngDat") = PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1

                                    drTemp.EndEdit()
                                End If
                            End If

                        End If
                    ' Same table choice, split of arIO and per-type writers as the record-read
                    ' path of arMm 40, without that kind's positioning path.
                    Case 50

                        Select Case arFd \ 1000
                            Case 5
                                strAvnSql = SQL_SELECT_FROM("t_" & V6.Format(((arMm \ 10) * 10) + 5, "0000"))
                            Case Else
                                strAvnSql = SQL_SELECT_FROM("t_" & V6.Format(arMm, "0000"))
                        End Select

                        ' Filters on the tool, the user, arNo and arIO split into its thousands
                        ' part and remainder, as in the arMm 40 query.
                        strAvnSql = strAvnSql & " WHERE tin000 = " & frm.intTool + 20 & " AND int000 = " & frm.lngUID & _
                            " AND tin001 = " & arNo & " AND int001 = " & (arIO \ 1000) * 1000 & " AND int002 = " & arIO Mod 1000

                        If Recordset.Open( _
                                My.Settings.ADODB_ConnectionClass, _
                                ADOAccess(0), _
                                strAvnSql, _
                                ADODB.CursorTypeEnum.adOpenForwardOnly, _
                                ADODB.LockTypeEnum.adLockReadOnly, _
                                -1) = True Then
                            With ADOAccess(0)
                                Try
                                    If (.BOF = False) And (.EOF = False) Then
                                        strFld = Choose(((arFd \ 1000) + 1), "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & V6.Format(arFd Mod 1000, "000")

                                        Select Case arFd \ 1000

                                            Case 0
                                                intCol = wRangeExcel.Column
                                                intRow = wRangeExcel.Row
                                                If Out_tin(frm, .Fields(strFld).Value, arNo, arMm, arIO, arFd, wSheetExcel, wRangeExcel, intCol, intRow, strException) = True Then
                                                Else
                                                    Return False
                                                End If
                                            Case 5
                                                intCol = wRangeExcel.Column
                                                intRow = wRangeExcel.Row
                                                Select Case intOutMode
                                                    Case 0

                                                    Case 1
                                                        If Out_ima(frm, .Fields(strFld).Value, arNo, arMm, arIO, arFd, wSheetExcel, wRangeExcel, intCol, intRow, strException) = False Then
                                                            Return False
                                                        End If
                                                End Select
                                            Case Else

                                                If IsDBNull(.Fields(strFld).Value) = False Then
                                                    varRet = Value_Set(arNo, arMm, arIO, arFd, .Fields(strFld).Value)
                                                Else
                                                    varRet = ""
                                                End If

                                                wRangeExcel.Value = varRet

                                                If Len(varRet) = 0 Then

                                                    intCol = wRangeExcel.Column
                                                    intRow = wRangeExcel.Row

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
                                    Call Log(7, ex.Message, EventLogEntryType.Error)
                                    strException = ex.Message
                                    Return False
                                Finally
                                    Recordset.Close(ADOAccess(0))
                                End Try
                            End With
                        Else
                            Call Log(8, Recordset.Exception, EventLogEntryType.Warning)
                            strException = Recordset.Exception
                            Return False
                        End If
                End Select
                ' Takes the next ID from the rest of the list. Once the rest is empty, strAvnFld
                ' becomes "" and the loop ends.
                If InStr(strAvnTed, ":") <> 0 Then
                    strAvnFld = Left(strAvnTed, InStr(strAvnTed, ":") - 1)
                    strAvnTed = Mid(strAvnTed, InStr(strAvnTed, ":") + 1)
                Else
                    strAvnFld = strAvnTed
                    strAvnTed = ""
                End If

            End While

            ' In mode 0 the ID list in the cell comment is consumed. It becomes the running
            ' comment count if any special field added a comment, and is deleted otherwise, so a
            ' second pass over the same cell finds no list.
            Select Case intOutMode
                Case 0
                    If blnRep = True Then
                        wRangeExcel.Comment.Text(My.Settings.PrintComment_Count.ToString())
                    Else
                        wRangeExcel.Comment.Delete()
                    End If
            End Select

        Catch ex As Exception
            ' Errors raised outside the per-query handlers, such as a missing comment or a
            ' non-numeric ID, end here with log code 9.
            Call Log(9, ex.Message, EventLogEntryType.Error)
            strException = ex.Message
            Return False
        End Try

        ' Reached only after every ID in the list has been processed without a failed open or
        ' writer.
        Return True

    End Function

End Module
