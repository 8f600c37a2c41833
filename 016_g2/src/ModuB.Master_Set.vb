' Hands the rows chosen on an open master form to the control or grid cell that asked for them,
' taking the source record from the tab selected on the M500F form's VSIF(0) tab strip. The caller
' names the target through frm, frmWork, intSet, intGetInd and intGetCol. When the selected tab is
' marked "(選択中)", the target is switched to the open M form that matches the tab marked "(編集中)".
' The Sub then finds the master form (M000F–M050F) showing the selected record and confirms its
' header row with a read-only ADO query. It saves and reopens the target's pending data, passes
' each chosen master row to Master_Set_Tan, Master_Set_Sub or Master_Set_Zen, and reloads the
' target form. It ends by calling Master_End or Master_Get_Set on the M500F form.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Imports FarPoint.Win.Spread.CellType
Partial Module ModuB

    '   Master_Set : Master ªÙ¾°ÃÞ°¼Þª¯¸
    '
    Public Sub Master_Set(ByRef frm As Object, ByRef frmWork As Object, ByRef intSet As Short, ByRef intGetInd As Short, ByRef intGetCol As Short)

        ' flgFind does two jobs: first it records whether the M500F form is open, then it is reset
        ' and records whether a master form matching the selected tab was found.
        Dim flgFind As Boolean
        ' rEnd starts at 0 and becomes -1 only when the target grid's active row is its last row
        ' and that row's label is "*". It is handed to Master_Set_Tan, Master_Set_Sub and
        ' Master_Set_Zen and is reset to 0 between selection ranges.
        Dim rEnd As Short
        ' intComRsl chooses the action after the record check: 0 (its starting value) uses the
        ' master's active grid, 1 walks every grid level of the master form, and 2 refuses a
        ' locked target column. The strGet scan can set it to 1. The lock check runs later and can
        ' set it to 2, so a locked column wins over a match.
        Dim intComRsl As Short
        ' lngRow and lngCol record the target grid's active cell before the data is saved and
        ' reopened, so the reload step can put the cursor back with SetActiveCell. They stay 0 for
        ' intSet values that capture no grid.
        Dim lngCol As Integer
        Dim lngRow As Integer

        ' adoRec.Open returns True on success and fills tblSkr(0). A False result sends control to
        ' the "in use" message. adoRec.Close runs in the Finally block.
        Dim adoRec As New ADODB_Processing.Recordset

        Dim bytKub As Byte
        Dim strSQL As String
        Dim strWhere As String

        Dim prmCtl As ModuB.Control_Parameter
        Dim prmGrd As ModuB.GridColumn_Parameter

        Dim i As Short
        Dim ii As Short
        Dim intResult As Short
        Dim intIndSt As Short
        Dim intIndEd As Short
        Dim lngSpreadCount As Integer
        Dim lngTblNo As Integer
        Dim lngRecNo As Integer

        Dim frmMst As Object
        Dim frmVS As Object
        Dim frmChk As Object

        Dim seli As FarPoint.Win.Spread.Model.CellRange
        Dim seli2 As FarPoint.Win.Spread.Model.CellRange

        Dim cMst As FarPoint.Win.Spread.FpSpread = Nothing

        ' A one-slot array, so the same recordset variable can be passed to both Open and Close.
        Dim tblSkr(0) As ADODB.Recordset
        ' bytSpr, lngTbl, lngRec, lngPos and lngMat are indexed by the master form's grid number
        ' (0 to 4). Each slot carries one level's key, column position and selected key value into
        ' the Master_Set_* calls. A grid count above 5 would overrun them.
        Dim bytSpr(4) As Byte
        Dim lngTbl(4) As Integer
        Dim lngRec(4) As Integer
        Dim lngPos(4) As Integer
        Dim lngMat(4) As Integer
        ' lngSpr is shared with Master_Set_Sub and Master_Set_Zen. lngSpr(0) is read after each
        ' call. lngSpr(1) remembers the first nonzero lngSpr(0) seen while intSet is 2 or 200.
        Dim lngSpr(1) As Integer

        ' strGet holds a list of "kub.tbl.rec:" entries taken from the caller's parameters. strPut
        ' only has to be non-empty for that list to be scanned. strSet is forwarded to
        ' Master_Set_Sub and Master_Set_Zen.
        Dim strGet As String
        Dim strPut As String
        Dim strSet As String

        strGet = ""
        strPut = ""
        strSet = ""

        frmMst = Nothing
        frmVS = Nothing

        ' intResult stays -1 unless OLE_Set returns True for some grid level in the intComRsl = 1
        ' branch.
        intResult = -1

        prmCtl = New ModuB.Control_Parameter
        prmGrd = New ModuB.GridColumn_Parameter

        ' PBar is opened here with -1 and closed with 1 after the last step. The calls with 4 in
        ' between are made at several points along the way.
        PBar(-1, 4, "取得中")
        PBar(4, 0, "")

        flgFind = False

        ' Everything that follows depends on the M500F form. If it is not open, the Sub only makes
        ' the closing PBar calls and changes nothing else.
        For Each frmVS In My.Application.OpenForms
            If frmVS.Name = "M500F" Then
                flgFind = True
                Exit For
            End If
        Next frmVS

        If flgFind = True Then
            flgFind = False

            ' A selected tab whose text starts with "(選択中)" redirects the target: the form the
            ' data goes to becomes the open M form whose key matches the tab marked "(編集中)",
            ' instead of the caller's form.
            If frmVS.VSIF(0).TabPages(frmVS.VSIF(0).SelectedIndex).Text.StartsWith("(選択中)") = True Then

                ' TabPages is zero-based, so i runs from 1 to Count and i - 1 is used as the
                ' index.
                For i = 1 To frmVS.VSIF(0).TabPages.Count
                    If frmVS.VSIF(0).TabPages(i - 1).Text.StartsWith("(編集中)") = True Then

                        For Each frmMst In My.Application.OpenForms
                            ' The empty first branch skips M500F and M900F. Any other open form
                            ' whose name starts with "M" is checked against the editing tab.
                            If frmMst.Name = "M500F" Or frmMst.Name = "M900F" Then
                            ElseIf Left(frmMst.Name, 1) = "M" Then

                                ' A tab's Tag holds the form's kub, table and record numbers
                                ' joined by vbCr. For example, bytKub 1, lngTbl 40 and lngRec 3
                                ' match a Tag of "1" & vbCr & "40" & vbCr & "3".
                                If CStr(frmMst.bytKub) & vbCr & CStr(frmMst.lngTbl) & vbCr & CStr(frmMst.lngRec) = frmVS.VSIF(0).TabPages(i - 1).Tag Then
                                    ' SplitContainer1.Tag holds the index of the grid that had
                                    ' focus on that form. The grid's active column becomes
                                    ' intGetCol. A Tag outside 0–3 leaves intGetCol as the caller
                                    ' passed it.
                                    intGetInd = CShort(frmMst.SplitContainer1.Tag)
                                    Select Case intGetInd
                                        Case 0
                                            intGetCol = CShort(frmMst._TDBGrid_0.Sheets(0).ActiveColumnIndex)
                                        Case 1
                                            intGetCol = CShort(frmMst._TDBGrid_1.Sheets(0).ActiveColumnIndex)
                                        Case 2
                                            intGetCol = CShort(frmMst._TDBGrid_2.Sheets(0).ActiveColumnIndex)
                                        Case 3
                                            intGetCol = CShort(frmMst._TDBGrid_3.Sheets(0).ActiveColumnIndex)
                                    End Select

                                    ' frm and frmWork are ByRef, so the caller also sees the
                                    ' matched form. Both point at the same form from here on.
                                    frm = frmMst
                                    frmWork = frmMst
                                    Exit For
                                End If
                            End If
                        Next frmMst
                        ' Only the first tab marked as editing is examined, whether or not a form
                        ' matched it.
                        Exit For
                    End If
                Next i

                ' intSet is forced to -1 whenever the selected tab carries the marker, even when
                ' no form matched. In that case frm and frmWork keep the caller's forms.
                intSet = -1
            End If

            ' The parameter strings come from the target form. Values -1, 1, 2, 101 and 200 read
            ' the grid column parameters for (intGetInd, intGetCol). Value 0 reads the control
            ' parameters for intGetInd. Value 3 and any other value leave all three strings empty,
            ' so the list scan below is skipped.
            Select Case intSet
                Case -1  '    VS Set
                    Call frm.GridArray_Get(intGetInd, intGetCol, prmGrd)
                    strGet = prmGrd.strGet
                    strPut = prmGrd.strPut
                    strSet = prmGrd.strSet
                    ' A visible target needs nothing more. A hidden target, while any of the
                    ' listed E or F forms is open, changes intSet to -2. That makes the end of the
                    ' Sub reselect the editing tab and call Master_End instead of Master_Get_Set.
                    If frm.Visible = True Then
                    Else
                        For Each frmChk In My.Application.OpenForms
                            Select Case frmChk.Name
                                Case "E100F", "E200F", "E300F", "E400F", "E500F", "F100F", "F200F"
                                    intSet = -2
                                    Exit For
                            End Select
                        Next frmChk
                    End If

                Case 0  '    Ctrl Get
                    Call frm.ControlArray_Get(intGetInd, prmCtl)
                    strGet = prmCtl.strGet
                    strPut = prmCtl.strPut
                    strSet = prmCtl.strSet
                Case 1, 2, 101
                    Call frm.GridArray_Get(intGetInd, intGetCol, prmGrd)
                    strGet = prmGrd.strGet
                    strPut = prmGrd.strPut
                    strSet = prmGrd.strSet
                Case 200
                    Call frm.GridArray_Get(intGetInd, intGetCol, prmGrd)
                    strGet = prmGrd.strGet
                    strPut = prmGrd.strPut
                    strSet = prmGrd.strSet
                Case 3

            End Select

            ' Both strings must be non-empty. The And operator evaluates both Len calls.
            If Len(strGet) > 0 And Len(strPut) > 0 Then
                'FÔس
                Do While InStr(strGet, ":")
                    strSQL = strGet
                    '¸¬Þ
                    bytKub = CShort(Left(strSQL, InStr(strSQL, ".") - 1))
                    strSQL = Mid(strSQL, InStr(strSQL, ".") + 1)
                    lngTblNo = CInt(Left(strSQL, InStr(strSQL, ".") - 1))
                    ' ÃÞ°À
                    strSQL = Mid(strSQL, InStr(strSQL, ".") + 1)
                    ' The record number runs from after the second "." up to the ":" that closes
                    ' the entry.
                    lngRecNo = CInt(Left(strSQL, InStr(strSQL, ":") - 1))

                    ' The selected tab is compared in the same vbCr-joined form as its Tag. The
                    ' first match sets intComRsl to 1 and ends the scan.
                    If frmVS.VSIF(0).TabPages(frmVS.VSIF(0).SelectedIndex).Tag = bytKub & vbCr & lngTblNo & vbCr & lngRecNo Then
                        intComRsl = 1
                        Exit Do
                    End If

                    ' The head entry and its ":" are removed, so the next pass starts at the
                    ' following entry.
                    strGet = Mid(strGet, InStr(strGet, ":") + 1)
                Loop
            End If

            ' This looks for the master form showing the selected tab's record. Only names M000F
            ' to M050F qualify. When one matches, frmMst is left pointing at it for the query and
            ' for the messages below. When none matches, no database work or transfer happens, but
            ' the closing Master_End or Master_Get_Set still runs.
            For Each frmMst In My.Application.OpenForms
                Select Case frmMst.Name
                    Case "M000F", "M010F", "M020F", "M030F", "M040F", "M050F"

                        If CStr(frmMst.bytKub) & vbCr & CStr(frmMst.lngTbl) & vbCr & CStr(frmMst.lngRec) = frmVS.VSIF(0).TabPages(frmVS.VSIF(0).SelectedIndex).Tag Then
                            flgFind = True
                            Exit For
                        End If

                End Select
            Next frmMst

            PBar(4, 0, "")
            If flgFind = True Then

                ' This builds a query for the master's header row. The table name is t_ followed
                ' by lngTbl padded to four digits, so lngTbl 40 gives t_0040. The row is filtered
                ' on tin000 equal to the kub, int000 equal to 0 and int001 equal to the record
                ' number. Only the row's existence is used; its values are not read.
                strWhere = "SELECT int000 FROM t_" & VB6.Format(frmMst.lngTbl, "0000") & " WHERE tin000 = " & CStr(frmMst.bytKub) & " AND int000 = 0 AND int001 = " & CStr(frmMst.lngRec)

                ' The recordset is opened forward-only and read-only. If Open returns False, the
                ' Else branch logs the exception and reports the master data as in use elsewhere.
                If adoRec.Open(My.Settings.ADODB_ConnectionClass, tblSkr(0), strWhere, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                    Try

                        ' An empty result skips the whole transfer without a message. The
                        ' recordset is still closed in Finally.
                        If Not tblSkr(0).BOF And Not tblSkr(0).EOF Then
                            ' This prepares the target according to intSet. It captures the active
                            ' cell, notes a trailing "*" row, checks whether the target column is
                            ' locked, and for some intSet values saves pending edits and reopens
                            ' through S000Cls and S000Opn.
                            Select Case intSet
                                Case -1, -2   '    VS Set

                                    ' The focused grid index comes from SplitContainer1.Tag. A
                                    ' value outside 0–3 leaves cMst as Nothing for the lines that
                                    ' follow.
                                    i = CInt(frmWork.SplitContainer1.Tag)
                                    Select Case i
                                        Case 0
                                            cMst = frmWork._TDBGrid_0
                                        Case 1
                                            cMst = frmWork._TDBGrid_1
                                        Case 2
                                            cMst = frmWork._TDBGrid_2
                                        Case 3
                                            cMst = frmWork._TDBGrid_3
                                    End Select

                                    lngRow = cMst.Sheets(0).ActiveRowIndex
                                    lngCol = cMst.Sheets(0).ActiveColumnIndex
                                    ' Only the last row of the sheet, and only when its row label
                                    ' is "*", marks rEnd as -1. Any other active row leaves rEnd
                                    ' at 0.
                                    If cMst.Sheets(0).ActiveRowIndex = cMst.Sheets(0).RowCount - 1 Then
                                        If cMst.Sheets(0).GetRowLabel(cMst.Sheets(0).ActiveRowIndex, 0) = "*" Then
                                            rEnd = -1
                                        End If
                                    End If

                                    ' A locked target column sets intComRsl to 2. That leads to
                                    ' the "cannot select data for this column" message instead of
                                    ' a transfer.
                                    If cMst.Sheets(0).Columns(intGetCol).Locked() = True Then
                                        intComRsl = 2
                                    End If
                                    ' M000Upd is called for its effect on frmWork. Both branches
                                    ' of its result are empty.
                                    If M000B.M000Upd(frmWork) Then
                                    Else
                                    End If

                                ' Control targets capture no grid state, so lngRow and lngCol stay
                                ' 0.
                                Case 0  '    Ctrl Get
                                    rEnd = 0
                                Case 1
                                    cMst = frmWork.fpspread1
                                    lngRow = cMst.Sheets(0).ActiveRowIndex
                                    lngCol = cMst.Sheets(0).ActiveColumnIndex
                                    If cMst.Sheets(0).ActiveRowIndex = cMst.Sheets(0).RowCount - 1 Then
                                        If cMst.Sheets(0).GetRowLabel(cMst.Sheets(0).ActiveRowIndex, 0) = "*" Then
                                            rEnd = -1
                                        End If
                                    End If

                                    If cMst.Sheets(0).Columns(intGetCol).Locked() = True Then
                                        intComRsl = 2
                                    Else

                                    End If
                                    ' For an even grid index, the t_0040 table adapter writes the
                                    ' pending changes and AcceptChanges clears their change flags.
                                    ' An odd index saves nothing.
                                    Select Case intGetInd Mod 2
                                        Case 0
                                            frmWork.T_0040_TableAdapter.Update(frmWork.T_0040_DataSet.t_0040)
                                            frmWork.T_0040_DataSet.t_0040.AcceptChanges()
                                        Case 1

                                    End Select
                                    ' S000Cls is followed by S000Opn only when it returns True.
                                    ' The results are otherwise ignored, and the same pairing
                                    ' appears before each reload below.
                                    If S000B.S000Cls Then
                                        If S000B.S000Opn() Then
                                        Else
                                        End If

                                    End If

                                ' An even index works on fpspread1 and saves t_0050. An odd index
                                ' works on fpspread2 and saves t_0051.
                                Case 2
                                    Select Case intGetInd Mod 2
                                        Case 0
                                            cMst = frmWork.fpspread1
                                        Case 1
                                            cMst = frmWork.fpspread2
                                    End Select
                                    lngRow = cMst.Sheets(0).ActiveRowIndex
                                    lngCol = cMst.Sheets(0).ActiveColumnIndex
                                    If cMst.Sheets(0).ActiveRowIndex = cMst.Sheets(0).RowCount - 1 Then
                                        If cMst.Sheets(0).GetRowLabel(cMst.Sheets(0).ActiveRowIndex, 0) = "*" Then
                                            rEnd = -1
                                        End If
                                    End If

                                    If cMst.Sheets(0).Columns(intGetCol).Locked() = True Then
                                        intComRsl = 2
                                    Else

                                    End If
                                    Select Case intGetInd Mod 2
                                        Case 0
                                            frmWork.T_0050_TableAdapter.Update(frmWork.T_0050_DataSet.t_0050)
                                            frmWork.T_0050_DataSet.t_0050.AcceptChanges()
                                        Case 1
                                            frmWork.T_0051_TableAdapter.Update(frmWork.T_0051_DataSet.t_0051)
                                            frmWork.T_0051_DataSet.t_0051.AcceptChanges()
                                    End Select

                                    If S000B.S000Cls Then
                                        If S000B.S000Opn() Then
                                        Else
                                        End If

                                    End If

                                ' intSet 3 only resets rEnd. It captures no cell and saves
                                ' nothing.
                                Case 3
                                    rEnd = 0
                                ' intSet 101 captures the cell, the "*" row and the lock state,
                                ' but saves nothing and does not call S000Cls or S000Opn here.
                                Case 101  '    VS Set
                                    cMst = frmWork.fpspread1
                                    lngRow = cMst.Sheets(0).ActiveRowIndex
                                    lngCol = cMst.Sheets(0).ActiveColumnIndex
                                    If cMst.Sheets(0).ActiveRowIndex = cMst.Sheets(0).RowCount - 1 Then
                                        If cMst.Sheets(0).GetRowLabel(cMst.Sheets(0).ActiveRowIndex, 0) = "*" Then
                                            rEnd = -1
                                        End If
                                    End If
                                    If cMst.Sheets(0).Columns(intGetCol).Locked() = True Then
                                        intComRsl = 2
                                    End If
                                ' intSet 200 does nothing here, so lngRow, lngCol and rEnd keep
                                ' their starting values.
                                Case 200

                            End Select

                            ' This acts on the outcome of the list scan and the lock check.
                            Select Case intComRsl
                                Case -1
                                    Beep()
                                    MessageBox.Show("親側データを入力してから実行してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)

                                ' Case 0 passes the master form's current row or rows to
                                ' Master_Set_Tan, one call per row.
                                Case 0
                                    ' The focused grid index is read from SplitContainer1.Tag. An
                                    ' empty Tag or a negative index passes nothing, but the reload
                                    ' at c010 still runs.
                                    If Len(frmMst.SplitContainer1.Tag) Then
                                        i = CShort(frmMst.SplitContainer1.Tag)
                                        If i >= 0 Then
                                            ' Index 5 means the OLE pane is focused, and its Tag
                                            ' holds the real grid index. The table number is
                                            ' rounded to the 5 of its tens: 42 gives 45, and 40
                                            ' also gives 45. The position is fixed at 5010 instead
                                            ' of being taken from a column.
                                            If i = 5 Then
                                                i = CShort(frmMst._OLE_5.Tag)

                                                Call frmMst.GridArray_Get(i, 0, prmGrd)

                                                bytSpr(i) = prmGrd.bytKub
                                                lngTbl(i) = CInt((prmGrd.lngTbl \ 10) * 10) + 5
                                                lngRec(i) = prmGrd.lngRec

                                                Select Case i
                                                    Case 0
                                                        ' Grid 0 sits in SplitContainer1.Panel1, grid 1 in
                                                        ' SplitContainer2.Panel1, and grids 2 and 3 in the
                                                        ' two panels of SplitContainer3. The grid is looked
                                                        ' up there by name.
                                                        cMst = frmMst.SplitContainer1.Panel1.Controls("_TDBGrid_" & i)
                                                    Case 1
                                                        cMst = frmMst.SplitContainer2.Panel1.Controls("_TDBGrid_" & i)
                                                    Case 2
                                                        cMst = frmMst.SplitContainer3.Panel1.Controls("_TDBGrid_" & i)
                                                    Case 3
                                                        cMst = frmMst.SplitContainer3.Panel2.Controls("_TDBGrid_" & i)
                                                End Select
                                                lngPos(i) = 5010
                                            Else
                                                Call frmMst.GridArray_Get(i, 0, prmGrd)

                                                bytSpr(i) = prmGrd.bytKub
                                                lngTbl(i) = prmGrd.lngTbl
                                                lngRec(i) = prmGrd.lngRec

                                                Select Case i
                                                    Case 0
                                                        cMst = frmMst.SplitContainer1.Panel1.Controls("_TDBGrid_" & i)
                                                    Case 1
                                                        cMst = frmMst.SplitContainer2.Panel1.Controls("_TDBGrid_" & i)
                                                    Case 2
                                                        cMst = frmMst.SplitContainer3.Panel1.Controls("_TDBGrid_" & i)
                                                    Case 3
                                                        cMst = frmMst.SplitContainer3.Panel2.Controls("_TDBGrid_" & i)
                                                End Select
                                                ' The position comes from the DataField bound to the
                                                ' master grid's active column: a three-letter type
                                                ' prefix followed by a number.
                                                strSQL = cMst.Sheets(0).Columns(cMst.Sheets(0).ActiveColumnIndex).DataField
                                                If Len(strSQL) > 0 Then
                                                    ' The prefix's place in the list, divided by 4, sets
                                                    ' the thousands. For example, "int012" is found at
                                                    ' position 17, 17 \ 4 = 4, so 4000 + 12 = 4012.
                                                    ' "tin005" gives 0 + 5 = 5, and "mon003" gives 1000
                                                    ' + 3 = 1003. A prefix not in the list gives 0 plus
                                                    ' the number.
                                                    lngPos(i) = (InStr("tin,mon,dat,sin,int,ima,vch,tex,rea", Left(strSQL, 3)) \ 4) * 1000
                                                    lngPos(i) = lngPos(i) + CInt(Mid(strSQL, 4))
                                                Else
                                                    ' A column with no DataField falls back to the same
                                                    ' rounded table number and fixed position 5010 used
                                                    ' for the OLE pane.
                                                    lngTbl(i) = CInt((lngTbl(i) \ 10) * 10) + 5
                                                    lngPos(i) = 5010
                                                End If
                                            End If
                                            ' In ExtendedSelect mode, every row of every selection
                                            ' range is passed to Master_Set_Tan. The key value is
                                            ' read from column 2 of each row.
                                            If cMst.Sheets(0).OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect Then

                                                For Each seli In cMst.Sheets(0).GetSelections() ' Ò²ÌÞ°ÙµÌ×‚ÌÁ°À

                                                    For lngSpreadCount = 0 To seli.RowCount - 1
                                                        lngMat(i) = CInt(cMst.Sheets(0).Cells(seli.Row + lngSpreadCount, 2).Value)
                                                        Call Master_Set_Tan(frm, frmWork, intSet, intGetInd, intGetCol, frmMst, bytSpr(i), lngTbl(i), lngRec(i), lngPos(i), lngMat(i), rEnd)
                                                    Next lngSpreadCount

                                                    ' rEnd is reset after each range, so only the first
                                                    ' range starts from the value captured for the
                                                    ' target grid.
                                                    rEnd = 0
                                                Next seli

                                            Else
                                                ' With no active row, nothing is passed and control
                                                ' jumps straight to the reload at c010.
                                                If cMst.Sheets(0).ActiveRowIndex = -1 Then
                                                    GoTo c010
                                                End If
                                                ' An active row past RowCount passes nothing and
                                                ' falls through to the reload. An empty key cell in
                                                ' column 2 also jumps to c010.
                                                If cMst.Sheets(0).ActiveRowIndex < cMst.Sheets(0).RowCount() Then
                                                    If cMst.Sheets(0).Cells(cMst.Sheets(0).ActiveRowIndex, 2).Value() = Nothing Then
                                                        GoTo c010
                                                    End If
                                                    lngMat(i) = CInt(cMst.Sheets(0).Cells(cMst.Sheets(0).ActiveRowIndex, 2).Value())
                                                    Call Master_Set_Tan(frm, frmWork, intSet, intGetInd, intGetCol, frmMst, bytSpr(i), lngTbl(i), lngRec(i), lngPos(i), lngMat(i), rEnd)

                                                End If
                                            End If

                                        End If

                                    End If

' c010 reloads the target form after the transfer so that the saved and reopened data is shown.
' Where a grid is involved, the cell captured earlier is made active again.
c010:
                                    Select Case intSet
                                        ' Control targets need no reload.
                                        Case 0
                                            Exit Select
                                        Case -1, -2   '    VS Set

                                            ' For the M forms, each grid level is reloaded in
                                            ' order, parent first. The parent grid's active row is
                                            ' passed to the child's load. Then the saved cell is
                                            ' restored on grid intGetInd.
                                            If S000B.S000Cls Then
                                                If S000B.S000Opn() Then
                                                    Select Case frmWork.Name
                                                        Case "M000F"

                                                            Call frm.GridArray_Get(0, 0, prmGrd)
                                                            M000B.M000Mei((frmWork), 0, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec)
                                                            frmWork._TDBGrid_0.Sheets(0).SetActiveCell(lngRow, lngCol)

                                                        Case "M010F"
                                                            Call frm.GridArray_Get(0, 0, prmGrd)
                                                            M010B.M010Mei((frmWork), 0, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec, 0)

                                                            Call frm.GridArray_Get(1, 0, prmGrd)
                                                            M010B.M010Mei((frmWork), 1, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec, frmWork._TDBGrid_0.Sheets(0).ActiveRowIndex)
                                                            Call frm.GridArray_Get(2, 0, prmGrd)
                                                            M010B.M010Mei((frmWork), 2, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec, frmWork._TDBGrid_1.Sheets(0).ActiveRowIndex)
                                                            Call frm.GridArray_Get(3, 0, prmGrd)
                                                            M010B.M010Mei((frmWork), 3, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec, frmWork._TDBGrid_2.Sheets(0).ActiveRowIndex)
                                                            Select Case intGetInd
                                                                Case 0
                                                                    frmWork._TDBGrid_0.Sheets(0).SetActiveCell(lngRow, lngCol)
                                                                Case 1
                                                                    frmWork._TDBGrid_1.Sheets(0).SetActiveCell(lngRow, lngCol)
                                                                Case 2
                                                                    frmWork._TDBGrid_2.Sheets(0).SetActiveCell(lngRow, lngCol)
                                                                Case 3
                                                                    frmWork._TDBGrid_3.Sheets(0).SetActiveCell(lngRow, lngCol)
                                                            End Select

                                                        Case "M020F"
                                                            Call frm.GridArray_Get(0, 0, prmGrd)
                                                            M020B.M020Mei((frmWork), 0, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec, 0)
                                                            M020B.M020Ole((frmWork), 0, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec, frmWork._TDBGrid_0.Sheets(0).ActiveRowIndex)
                                                            Call frm.GridArray_Get(1, 0, prmGrd)

                                                            M020B.M020Mei((frmWork), 1, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec, frmWork._TDBGrid_0.Sheets(0).ActiveRowIndex)
                                                            M020B.M020Ole((frmWork), 1, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec, frmWork._TDBGrid_1.Sheets(0).ActiveRowIndex)
                                                            Select Case intGetInd
                                                                Case 0
                                                                    frmWork._TDBGrid_0.Sheets(0).SetActiveCell(lngRow, lngCol)
                                                                Case 1
                                                                    frmWork._TDBGrid_1.Sheets(0).SetActiveCell(lngRow, lngCol)
                                                            End Select

                                                        Case "M040F"
                                                            Call frm.GridArray_Get(0, 0, prmGrd)
                                                            M040B.M040Mei((frmWork), 1, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec, 0)
                                                            M040B.M040Ole((frmWork), 1, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec, frmWork._TDBGrid_1.Sheets(0).ActiveRowIndex)

                                                            Call frm.GridArray_Get(1, 0, prmGrd)
                                                            M040B.M040Mei((frmWork), 2, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec, frmWork._TDBGrid_1.Sheets(0).ActiveRowIndex)
                                                            M040B.M040Ole((frmWork), 2, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec, frmWork._TDBGrid_2.Sheets(0).ActiveRowIndex)
                                                            Select Case intGetInd
                                                                Case 1
                                                                    frmWork._TDBGrid_1.Sheets(0).SetActiveCell(lngRow, lngCol)
                                                                Case 2
                                                                    frmWork._TDBGrid_2.Sheets(0).SetActiveCell(lngRow, lngCol)
                                                            End Select

                                                        Case "M050F"
                                                            Call frm.GridArray_Get(0, 0, prmGrd)
                                                            M050B.M050Mei((frmWork), 0, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec)
                                                            frmWork._TDBGrid_0.Sheets(0).SetActiveCell(lngRow, lngCol)

                                                        Case "M060F"

                                                    End Select
                                                End If
                                            End If

                                        ' For E300, only an even grid index is reloaded. An odd
                                        ' index jumps to c011, which sits at the end of this Case
                                        ' and so skips the reload.
                                        Case 1
                                            If S000B.S000Cls Then
                                                If S000B.S000Opn() Then
                                                    Select Case intGetInd Mod 2
                                                        Case 0
                                                        Case 1
                                                            GoTo c011
                                                        Case Else
                                                            GoTo c011
                                                    End Select
                                                    cMst = frmWork.fpspread1
                                                    Call frm.GridArray_Get(intGetInd, intGetCol, prmGrd)

                                                    E300B.E300Mei((frmWork), intGetInd, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec, 0)
                                                    cMst.Sheets(0).SetActiveCell(lngRow, lngCol)
                                                    ' The saved row is passed as the parent row for the
                                                    ' second E300 load.
                                                    E300B.E300Ole((frmWork), intGetInd, 20, prmGrd.bytKub, 45, prmGrd.lngRec, lngRow)
                                                End If
                                            End If
c011:
                                        ' For E400, an even index reloads its own grid and then
                                        ' its child (intGetInd + 1), using the saved row as the
                                        ' child's parent row. An odd index reloads only itself,
                                        ' using fpspread1's active row as its parent.
                                        Case 2
                                            If S000B.S000Cls Then
                                                If S000B.S000Opn() Then
                                                    Select Case intGetInd Mod 2
                                                        Case 0
                                                            cMst = frmWork.fpspread1
                                                            Call frm.GridArray_Get(intGetInd, intGetCol, prmGrd)
                                                            E400B.E400Mei((frmWork), intGetInd, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec, 0)
                                                            cMst.Sheets(0).SetActiveCell(lngRow, lngCol)
                                                            E400B.E400Ole((frmWork), intGetInd, 20, prmGrd.bytKub, 55, prmGrd.lngRec, lngRow)
                                                            Call frm.GridArray_Get(intGetInd + 1, 0, prmGrd)
                                                            E400B.E400Mei((frmWork), CShort(intGetInd + 1), 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec, lngRow)
                                                            E400B.E400Ole((frmWork), CShort(intGetInd + 1), 20, prmGrd.bytKub, 55, prmGrd.lngRec, frmWork.FPspread2.Sheets(0).ActiveRowIndex)

                                                        Case 1
                                                            cMst = frmWork.fpspread2
                                                            Call frm.GridArray_Get(intGetInd, intGetCol, prmGrd)
                                                            E400B.E400Mei((frmWork), intGetInd, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec, frmWork.FPspread1.Sheets(0).ActiveRowIndex)
                                                            cMst.Sheets(0).SetActiveCell(lngRow, lngCol)
                                                            E400B.E400Ole((frmWork), intGetInd, 20, prmGrd.bytKub, 55, prmGrd.lngRec, lngRow)

                                                    End Select
                                                End If

                                            End If
                                        Case 3

                                        ' For F100, tab 0 clears and rebuilds the tree from the
                                        ' T0, T1 and T2 groups, reselects a node and loads the
                                        ' detail for the selected node. Tab 1 reloads everything
                                        ' through F100All.
                                        Case 101   '    VS Set
                                            If S000B.S000Cls Then
                                                If S000B.S000Opn() Then
                                                    Select Case frmWork.TabControl3.SelectedIndex
                                                        Case 0
                                                            frmWork.TreeView(0).Nodes.Clear()
                                                            F100B.F100Tre(frmWork, 0, "T0")
                                                            F100B.F100Tre(frmWork, 0, "T1")
                                                            F100B.F100Tre(frmWork, 0, "T2")
                                                            F100B.F100TreSel(frmWork)
                                                            F100B.F100Mei(frmWork, 0, frmWork.TreeView(0).SelectedNode.Name)

                                                        Case 1
                                                            F100B.F100All(frmWork, 0)
                                                    End Select


                                                End If

                                            End If
                                        Case 200

                                    End Select

                                ' Case 1 walks every grid level of the master form, from 0 to
                                ' GridArray_Count - 1.
                                Case 1

                                    intIndSt = 0
                                    intIndEd = frmMst.GridArray_Count - 1
                                    For i = intIndSt To intIndEd
                                        ' intResult records the first level for which OLE_Set
                                        ' returns True. It stays -1 when none does.
                                        If OLE_Set(frmMst, i) = True Then
                                            intResult = i
                                            Exit For
                                        End If
                                    Next i

                                    For i = intIndSt To intIndEd
                                        Call frmMst.GridArray_Get(i, 0, prmGrd)

                                        ' A level whose table number is 0 or less is skipped. Its
                                        ' lngMat slot keeps its starting value of 0.
                                        If prmGrd.lngTbl > 0 Then
                                            bytSpr(i) = prmGrd.bytKub
                                            lngTbl(i) = prmGrd.lngTbl
                                            lngRec(i) = prmGrd.lngRec

                                            Select Case i
                                                Case 0
                                                    cMst = frmMst.SplitContainer1.Panel1.Controls("_TDBGrid_" & i)
                                                Case 1
                                                    cMst = frmMst.SplitContainer2.Panel1.Controls("_TDBGrid_" & i)
                                                Case 2
                                                    cMst = frmMst.SplitContainer3.Panel1.Controls("_TDBGrid_" & i)
                                                Case 3
                                                    cMst = frmMst.SplitContainer3.Panel2.Controls("_TDBGrid_" & i)
                                            End Select

                                            ' In ExtendedSelect mode, each selected row on this
                                            ' level goes one level deeper through Master_Set_Sub.
                                            ' On the last level, Master_Set_Zen is called directly
                                            ' for each row instead.
                                            If cMst.Sheets(0).OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect Then

                                                For Each seli2 In cMst.Sheets(0).GetSelections() ' Ò²ÌÞ°ÙµÌ×‚ÌÁ°À
                                                    For lngSpreadCount = 0 To seli2.RowCount - 1

                                                        lngMat(i) = CInt(cMst.Sheets(0).Cells(seli2.Row + lngSpreadCount, 2).Value)
                                                        If i < intIndEd Then
                                                            Call Master_Set_Sub(frm, frmWork, intSet, intGetInd, intGetCol, strSet, frmMst, bytSpr, lngTbl, lngRec, lngMat, rEnd, intResult, intIndSt, intIndEd, lngSpr, CShort(i + 1))
                                                        Else
                                                            For ii = CShort(i + 1) To intIndEd
                                                                lngMat(ii) = 0
                                                            Next ii
                                                            Call Master_Set_Zen(frm, frmWork, intSet, intGetInd, intGetCol, strSet, frmMst, bytSpr, lngTbl, lngRec, lngMat, rEnd, intResult, intIndSt, intIndEd, lngSpr)
                                                        End If

                                                        ' These stop rules leave only the row loop. The next
                                                        ' selection range is still processed. intSet 0
                                                        ' passes one row per range. intSet 2 and 200 stop
                                                        ' when lngSpr(0) differs from the first value seen.
                                                        ' intSet 3 passes every row. Any other value stops
                                                        ' once rEnd is 0.
                                                        Select Case intSet
                                                            Case 0
                                                                Exit For
                                                            Case 2, 200
                                                                ' For example, if the first call leaves lngSpr(0) =
                                                                ' 7, then lngSpr(1) becomes 7. A later 7 continues,
                                                                ' and a 9 ends the current range. Nothing is checked
                                                                ' while rEnd is not 0 or lngSpr(0) is 0.
                                                                If rEnd = 0 AndAlso lngSpr(0) > 0 Then
                                                                    If lngSpr(1) = 0 Then
                                                                        lngSpr(1) = lngSpr(0)
                                                                    ElseIf lngSpr(1) <> lngSpr(0) Then
                                                                        Exit For
                                                                    End If
                                                                End If
                                                            Case 3

                                                            Case Else
                                                                If rEnd = 0 Then
                                                                    Exit For
                                                                End If
                                                        End Select

                                                    Next lngSpreadCount
                                                Next seli2

                                                ' Setting i to -1 and leaving the level loop makes
                                                ' the test at the end of the loop false. So
                                                ' Master_Set_Zen is not called a second time after
                                                ' an ExtendedSelect pass has already made its calls.
                                                i = -1
                                                Exit For

                                            Else
                                                ' On a single-select level, -1 marks that no usable
                                                ' row exists. This covers no active row, a row past
                                                ' RowCount and an empty key cell.
                                                If cMst.Sheets(0).ActiveRowIndex = -1 Then
                                                    lngMat(i) = -1
                                                Else
                                                    If cMst.Sheets(0).ActiveRowIndex < cMst.Sheets(0).RowCount() Then
                                                        If cMst.Sheets(0).Cells(cMst.Sheets(0).ActiveRowIndex, 2).Value() = Nothing Then
                                                            lngMat(i) = -1
                                                        Else
                                                            lngMat(i) = CInt(cMst.Sheets(0).Cells(cMst.Sheets(0).ActiveRowIndex, 2).Value())
                                                        End If
                                                    Else
                                                        lngMat(i) = -1
                                                    End If
                                                End If
                                            End If
                                        End If
                                    Next i
                                    ' i is intIndEd + 1 only when every level ran without
                                    ' ExtendedSelect. Then one Master_Set_Zen call receives the
                                    ' key values collected from all levels.
                                    If i > intIndEd Then
                                        Call Master_Set_Zen(frm, frmWork, intSet, intGetInd, intGetCol, strSet, frmMst, bytSpr, lngTbl, lngRec, lngMat, rEnd, intResult, intIndSt, intIndEd, lngSpr)
                                    End If

                                    ' The same reload as at c010, so the target shows the new data
                                    ' and gets its cursor back.
                                    Select Case intSet
                                        Case 0
                                            Exit Select
                                        Case -1, -2   '    VS Set

                                            If S000B.S000Cls Then
                                                If S000B.S000Opn() Then
                                                    Select Case frmWork.Name
                                                        Case "M000F"

                                                            Call frm.GridArray_Get(0, 0, prmGrd)
                                                            M000B.M000Mei((frmWork), 0, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec)
                                                            frmWork._TDBGrid_0.Sheets(0).SetActiveCell(lngRow, lngCol)

                                                        Case "M010F"
                                                            Call frm.GridArray_Get(0, 0, prmGrd)
                                                            M010B.M010Mei((frmWork), 0, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec, 0)

                                                            Call frm.GridArray_Get(1, 0, prmGrd)
                                                            M010B.M010Mei((frmWork), 1, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec, frmWork._TDBGrid_0.Sheets(0).ActiveRowIndex)
                                                            Call frm.GridArray_Get(2, 0, prmGrd)
                                                            M010B.M010Mei((frmWork), 2, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec, frmWork._TDBGrid_1.Sheets(0).ActiveRowIndex)
                                                            Call frm.GridArray_Get(3, 0, prmGrd)
                                                            M010B.M010Mei((frmWork), 3, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec, frmWork._TDBGrid_2.Sheets(0).ActiveRowIndex)
                                                            Select Case intGetInd
                                                                Case 0
                                                                    frmWork._TDBGrid_0.Sheets(0).SetActiveCell(lngRow, lngCol)
                                                                Case 1
                                                                    frmWork._TDBGrid_1.Sheets(0).SetActiveCell(lngRow, lngCol)
                                                                Case 2
                                                                    frmWork._TDBGrid_2.Sheets(0).SetActiveCell(lngRow, lngCol)
                                                                Case 3
                                                                    frmWork._TDBGrid_3.Sheets(0).SetActiveCell(lngRow, lngCol)
                                                            End Select

                                                        Case "M020F"
                                                            Call frm.GridArray_Get(0, 0, prmGrd)
                                                            M020B.M020Mei((frmWork), 0, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec, 0)
                                                            M020B.M020Ole((frmWork), 0, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec, frmWork._TDBGrid_0.Sheets(0).ActiveRowIndex)
                                                            Call frm.GridArray_Get(1, 0, prmGrd)

                                                            M020B.M020Mei((frmWork), 1, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec, frmWork._TDBGrid_0.Sheets(0).ActiveRowIndex)
                                                            M020B.M020Ole((frmWork), 1, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec, frmWork._TDBGrid_1.Sheets(0).ActiveRowIndex)
                                                            Select Case intGetInd
                                                                Case 0
                                                                    frmWork._TDBGrid_0.Sheets(0).SetActiveCell(lngRow, lngCol)
                                                                Case 1
                                                                    frmWork._TDBGrid_1.Sheets(0).SetActiveCell(lngRow, lngCol)
                                                            End Select

                                                        Case "M040F"
                                                            Call frm.GridArray_Get(0, 0, prmGrd)
                                                            M040B.M040Mei((frmWork), 1, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec, 0)
                                                            M040B.M040Ole((frmWork), 1, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec, frmWork._TDBGrid_1.Sheets(0).ActiveRowIndex)

                                                            Call frm.GridArray_Get(1, 0, prmGrd)
                                                            M040B.M040Mei((frmWork), 2, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec, frmWork._TDBGrid_1.Sheets(0).ActiveRowIndex)
                                                            M040B.M040Ole((frmWork), 2, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec, frmWork._TDBGrid_2.Sheets(0).ActiveRowIndex)
                                                            Select Case intGetInd
                                                                Case 1
                                                                    frmWork._TDBGrid_1.Sheets(0).SetActiveCell(lngRow, lngCol)
                                                                Case 2
                                                                    frmWork._TDBGrid_2.Sheets(0).SetActiveCell(lngRow, lngCol)
                                                            End Select

                                                        Case "M050F"
                                                            Call frm.GridArray_Get(0, 0, prmGrd)
                                                            M050B.M050Mei((frmWork), 0, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec)
                                                            frmWork._TDBGrid_0.Sheets(0).SetActiveCell(lngRow, lngCol)

                                                        Case "M060F"

                                                    End Select
                                                End If
                                            End If

                                        Case 1
                                            If S000B.S000Cls Then
                                                If S000B.S000Opn() Then
                                                    Select Case intGetInd Mod 2
                                                        Case 0
                                                        Case 1
                                                            GoTo c013
                                                        Case Else
                                                            GoTo c013
                                                    End Select
                                                    cMst = frmWork.fpspread1
                                                    Call frm.GridArray_Get(intGetInd, intGetCol, prmGrd)

                                                    E300B.E300Mei((frmWork), intGetInd, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec, 0)
                                                    cMst.Sheets(0).SetActiveCell(lngRow, lngCol)
                                                    E300B.E300Ole((frmWork), intGetInd, 20, prmGrd.bytKub, 45, prmGrd.lngRec, lngRow)
                                                End If
                                            End If
' c013 plays the same role as c011: an odd index on E300 lands here and skips the reload.
c013:
                                        Case 2
                                            If S000B.S000Cls Then
                                                If S000B.S000Opn() Then
                                                    Select Case intGetInd Mod 2
                                                        Case 0
                                                            cMst = frmWork.fpspread1
                                                            Call frm.GridArray_Get(intGetInd, intGetCol, prmGrd)
                                                            E400B.E400Mei((frmWork), intGetInd, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec, 0)
                                                            cMst.Sheets(0).SetActiveCell(lngRow, lngCol)
                                                            E400B.E400Ole((frmWork), intGetInd, 20, prmGrd.bytKub, 55, prmGrd.lngRec, lngRow)
                                                            Call frm.GridArray_Get(intGetInd + 1, 0, prmGrd)
                                                            E400B.E400Mei((frmWork), CShort(intGetInd + 1), 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec, lngRow)
                                                            E400B.E400Ole((frmWork), CShort(intGetInd + 1), 20, prmGrd.bytKub, 55, prmGrd.lngRec, frmWork.FPspread2.Sheets(0).ActiveRowIndex)

                                                        Case 1
                                                            cMst = frmWork.fpspread2
                                                            Call frm.GridArray_Get(intGetInd, intGetCol, prmGrd)
                                                            E400B.E400Mei((frmWork), intGetInd, 20, prmGrd.bytKub, prmGrd.lngTbl, prmGrd.lngRec, frmWork.FPspread1.Sheets(0).ActiveRowIndex)
                                                            cMst.Sheets(0).SetActiveCell(lngRow, lngCol)
                                                            E400B.E400Ole((frmWork), intGetInd, 20, prmGrd.bytKub, 55, prmGrd.lngRec, lngRow)

                                                    End Select
                                                End If

                                            End If

                                        Case 3

                                        Case 101   '    VS Set
                                            If S000B.S000Cls Then
                                                If S000B.S000Opn() Then
                                                    Select Case frmWork.TabControl3.SelectedIndex
                                                        Case 0
                                                            frmWork.TreeView(0).Nodes.Clear()
                                                            F100B.F100Tre(frmWork, 0, "T0")
                                                            F100B.F100Tre(frmWork, 0, "T1")
                                                            F100B.F100Tre(frmWork, 0, "T2")
                                                            F100B.F100TreSel(frmWork)
                                                            F100B.F100Mei(frmWork, 0, frmWork.TreeView(0).SelectedNode.Name)

                                                        Case 1
                                                            F100B.F100All(frmWork, 0)
                                                    End Select


                                                End If

                                            End If
                                        Case 200

                                    End Select

                                ' A locked target column gets a beep and an information box, and
                                ' nothing is passed.
                                Case 2
                                    Beep()
                                    MessageBox.Show("この列にはデータを選択できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Case Else
                            End Select

                        End If
                    Catch ex As Exception
                        ' Any exception in the transfer or reload is logged at level 1 as an
                        ' error. Finally still closes the recordset.
                        GlobB.Log(1, ex.Message, EventLogEntryType.Error)
                    Finally
                        adoRec.Close(tblSkr(0))
                    End Try
                    PBar(4, 0, "")
                Else
                    ' The ADO failure is logged as a warning. The message names the master through
                    ' master_Caption, built from the master form's key.
                    GlobB.Log(2, adoRec.Exception, EventLogEntryType.Warning)
                    Beep()
                    MessageBox.Show(master_Caption(frmMst.bytKub, frmMst.lngTbl, frmMst.lngRec) & "データは他で使用されています。" & vbCr & "実行できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

            ' intSet -2, set earlier only for a hidden target while certain E or F forms are open,
            ' reselects the first "(編集中)" tab and calls Master_End. Every other value calls
            ' Master_Get_Set with the final intSet.
            If intSet = -2 Then
                For i = 1 To frmVS.VSIF(0).TabPages.Count
                    If frmVS.VSIF(0).TabPages(i - 1).Text.StartsWith("(編集中)") = True Then
                        frmVS.VSIF(0).SelectTab(i - 1)
                        Exit For
                    End If
                Next i

                Master_End(frmVS)
            Else
                Call Master_Get_Set(frmVS, 0, intSet)
            End If
        End If
        ' These closing PBar calls run whether or not the M500F form was found.
        PBar(4, 0, "")
        PBar(1, 0, "")
    End Sub
End Module
