' Saves edited master or detail data to the database and then refreshes the calling form, with
' every step chosen by intSet. Master_Set_Dat first reads a parameter record for the edited
' control or grid column from frm. In grid modes it saves the focused spread's active cell and
' sets intCnt to -1 when that cell is on a trailing row labelled "*"; modes 1 and 2 also push the
' form's DataSet table through its TableAdapter. It then walks Masfrm's bytKub and lngRec arrays,
' passing each entry to Master_Set_Zen with the same counters every time, and stops according to
' mode. Last it closes and reopens the connection with S000Cls and S000Opn, reloads the affected
' grids or tree, and restores the saved active cell.
Partial Module ModuB

    ''' <summary>
    ''' frm supplies parameter records, frmWork is the form whose spreads, adapters and controls are
    ''' used, and Masfrm supplies the arrays walked in the main loop. All three are Object, so every
    ''' member access on them is late bound, and a form without a named member fails at run time.
    ''' intSet picks the mode, intGetInd picks the control or grid, and intGetCol picks the grid
    ''' column; in modes 1 and 2 the parity of intGetInd picks the parent or child grid.
    ''' </summary>
    Public Sub Master_Set_Dat(ByRef frm As Object, ByRef frmWork As Object, ByRef Masfrm As Object, ByRef intSet As Short, ByRef intGetInd As Short, ByRef intGetCol As Short)

        Dim i1 As Integer
        Dim intReg As Short
        Dim i4 As Integer
        Dim i2 As Short
        Dim i3 As Short
        Dim intCnt As Short
        ' Buffers handed to Master_Set_Zen. Only slot 0 of bytRen and lngChk is written here, once
        ' per loop pass; lngTbl and lngField are passed as declared.
        Dim bytRen(4) As Byte
        Dim lngTbl(4) As Integer
        Dim lngField(4) As Integer
        Dim lngRec(4) As Integer
        Dim lngChk(4) As Integer
        ' intTcnt(0) is read after each Master_Set_Zen call in modes 2 and 200. intTcnt(1) keeps
        ' the first positive value seen, so later passes can be compared with it.
        Dim intTcnt(1) As Integer
        Dim spread As FarPoint.Win.Spread.FpSpread
        Dim int子存在 As Short
        Dim i親ActRow As Integer, i子ActRow As Integer
        Dim i親ActCol As Integer, i子ActCol As Integer
        Dim strGet As String
        Dim strPut As String
        Dim strSet As String
        Dim strMessage As String
        ' strSet starts empty, so modes that read no parameter record (-1, -2 and any unlisted
        ' value) pass an empty string to Master_Set_Zen.
        strSet = ""
        int子存在 = -1
        Dim ctrlparam As Control_Parameter
        Dim gridparam As GridColumn_Parameter

        ' PBar is called first with -1, 4 and a caption, then with 4 between stages. The closing
        ' calls at the end run on every path that finishes without an exception, because the
        ' method never returns early.
        Call PBar(-1, 4, "取得中")
        Call PBar(4, 0, "")

        '挙動切替
        Select Case intSet

            ' Mode -1 reads no parameters. -2 matches no case here either.
            Case -1

            Case 0

                'パラメータ取得
                frm.ControlArray_Get(intGetInd, ctrlparam)

                '格納元レコードチェックセット -intGet
                strGet = ctrlparam.strGet
                strPut = ctrlparam.strPut
                strSet = ctrlparam.strSet

            ' Grid modes look up their record by both grid index and column; modes 0 and 3 look it
            ' up by control index only.
            Case 1, 2, 101, 200

                'パラメータ取得
                frm.GridArray_Get(intGetInd, intGetCol, gridparam)

                '格納元レコードチェックセット -intGet
                strGet = gridparam.strGet
                strPut = gridparam.strPut
                strSet = gridparam.strSet

            Case 3

                'パラメータ取得
                frm.ControlArray_Get(intGetInd, ctrlparam)

                '格納元レコードチェックセット -intGet
                strGet = ctrlparam.strGet
                strPut = ctrlparam.strPut
                strSet = ctrlparam.strSet


        End Select

        ' intReg is fixed at 1, so of the branches selected on it further down, only Case 1 runs.
        ' The message under Case -1 is reached only if this value changes.
        intReg = 1
        Call PBar(4, 0, "")

        '挙動切替
        Select Case intSet

            Case -1, -2  '-intSet

                '何もしない

            Case 0

                intCnt = 0

            ' Mode 1 always works on fpspread1. The active row and column are saved before the
            ' save and reconnect, and they are used after the reload to put the selection back
            ' with SetActiveCell.
            Case 1

                'フォーカスのあるグリッド定義
                spread = frmWork.fpspread1


                'リスト下限のアクティブ行より
                i親ActRow = spread.Sheets(0).ActiveRowIndex
                i親ActCol = spread.Sheets(0).ActiveColumnIndex
                ' The flag is set when the active row is the sheet's last row and its row header
                ' reads "*". For example, with RowCount 8, ActiveRowIndex 7 and label "*", intCnt
                ' becomes -1; with ActiveRowIndex 6, intCnt keeps its default 0.
                If spread.Sheets(0).ActiveRowIndex = spread.Sheets(0).RowCount - 1 Then
                    If spread.Sheets(0).GetRowLabel(spread.Sheets(0).ActiveRowIndex, 0) = "*" Then
                        intCnt = -1
                    End If
                End If

                ' Only an even intGetInd pushes t_0040 through its adapter; an odd one saves
                ' nothing here. AcceptChanges then marks the table's rows as unchanged. In VB a
                ' negative intGetInd gives a negative Mod result, which matches neither case.
                Select Case intGetInd Mod 2

                    Case 0

                        '更新モード

                        frmWork.T_0040_TableAdapter.Update(frmWork.T_0040_DataSet.t_0040)
                        frmWork.T_0040_DataSet.t_0040.AcceptChanges()
                    Case 1

                        '追加モード

                End Select


                ' The reopen is tried only when S000Cls returns True. In this mode nothing further
                ' depends on S000Opn's result.
                If S000Cls() Then
                    strMessage = Nothing
                    If S000Opn(strMessage) Then

                    End If
                End If

            ' Mode 2 picks the spread and table by parity. An even intGetInd uses fpspread1 and
            ' t_0050; an odd one uses fpspread2 and t_0051.
            Case 2

                Dim datTr As Date
                Dim datTr2 As Date

                Select Case intGetInd Mod 2

                    Case 0

                        spread = frmWork.fpspread1

                    Case 1

                        spread = frmWork.fpspread2

                End Select


                'リスト下限のアクティブ行より
                i親ActRow = spread.Sheets(0).ActiveRowIndex
                i親ActCol = spread.Sheets(0).ActiveColumnIndex
                ' This is the same trailing "*" row check as in mode 1, applied to whichever
                ' spread was picked.
                If spread.Sheets(0).ActiveRowIndex = spread.Sheets(0).RowCount - 1 Then
                    If spread.Sheets(0).GetRowLabel(spread.Sheets(0).ActiveRowIndex, 0) = "*" Then
                        intCnt = -1
                    End If
                End If

                ' Each table is updated through its own adapter and then accepted, so only the
                ' grid that owns the edit is written.
                Select Case intGetInd Mod 2

                    Case 0

                        '更新モード
                        frmWork.T_0050_TableAdapter.Update(frmWork.T_0050_DataSet.t_0050)
                        frmWork.T_0050_DataSet.t_0050.AcceptChanges()

                    Case 1

                        '更新モード
                        frmWork.T_0051_TableAdapter.Update(frmWork.T_0051_DataSet.t_0051)
                        frmWork.T_0051_DataSet.t_0051.AcceptChanges()
                End Select

                'データベース クリア
                If S000Cls() Then
                    strMessage = Nothing
                    If S000Opn(strMessage) Then

                    End If
                End If

            Case 3

                intCnt = 0

            ' Mode 101 only records the fpspread1 cell and the trailing-row flag. It writes
            ' nothing before the loop.
            Case 101 '選択

                'フォーカスのあるグリッド定義
                spread = frmWork.fpspread1

                'リスト下限のアクティブ行より
                i親ActRow = spread.Sheets(0).ActiveRowIndex
                i親ActCol = spread.Sheets(0).ActiveColumnIndex
                If spread.Sheets(0).ActiveRowIndex = spread.Sheets(0).RowCount - 1 Then
                    If spread.Sheets(0).GetRowLabel(spread.Sheets(0).ActiveRowIndex, 0) = "*" Then
                        intCnt = -1
                    End If
                End If

            ' Mode 200 does no preparation, so intCnt stays 0 and no active cell is saved.
            Case 200

        End Select


        Select Case intReg

            Case -1

                Beep()
                MessageBox.Show("親側データを入力してから実行してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Case 0

            Case 1

                ' i3 and i2 start at -1. Like intCnt, int子存在 and intTcnt, they are passed to
                ' Master_Set_Zen on every pass.
                i3 = -1
                i2 = -1
                ' The loop stops one below the upper bound of lngRec. With UBound 3 the passes are
                ' i1 = 0, 1, 2; with UBound 0 the body never runs. Each pass copies bytKub(i1) and
                ' lngRec(i1) into slot 0 of bytRen and lngChk.
                For i1 = 0 To UBound(Masfrm.lngRec) - 1
                    bytRen(0) = Masfrm.bytKub(i1)
                    lngChk(0) = Masfrm.lngRec(i1)
                    Call Master_Set_Zen(frm, frmWork, intSet, intGetInd, intGetCol, strSet, Masfrm, bytRen, lngTbl, lngField, lngChk, intCnt, int子存在, i3, i2, intTcnt)
                    Select Case intSet
                        ' Mode 0 handles only the first entry.
                        Case 0
                            Exit For
                        Case 2, 200                  'スプレッドデータベース書込み
                            ' Modes 2 and 200 stop when intTcnt(0) differs from the first positive
                            ' count seen while intCnt was 0. For example, counts 5, 5, 3 set
                            ' intTcnt(1) to 5 on the first pass, continue on the second and exit
                            ' on the third. Passes where intCnt is not 0, or intTcnt(0) is 0, are
                            ' ignored by this check.
                            If intCnt = 0 AndAlso intTcnt(0) > 0 Then
                                If intTcnt(1) = 0 Then
                                    intTcnt(1) = intTcnt(0)
                                Else
                                    If intTcnt(1) <> intTcnt(0) Then
                                        Exit For
                                    End If
                                End If
                            End If
                        ' Mode 3 always goes on to the next entry, so every entry is processed.
                        Case 3
                            GoTo Next_i1
                        ' Modes -1, -2, 1 and 101, and any unlisted mode, stop at the first pass
                        ' that leaves intCnt at 0. If intCnt reads anything else after each call,
                        ' every entry is processed.
                        Case Else
                            If intCnt = 0 Then
                                Exit For
                            End If
                    End Select
Next_i1:
                Next i1

                'データベース クリア
                Select Case intSet
                    ' Modes 0, 3 and 200 skip the reconnect and reload. The other modes reopen the
                    ' connection before reloading, so the grids show what was just written.
                    Case 0

                    ' Modes -1 and -2 choose the reload by form name. i親ActRow and i親ActCol are
                    ' never assigned for these modes, so SetActiveCell receives their initial 0,
                    ' 0.
                    Case -1, -2
                        If S000Cls() Then
                            strMessage = Nothing
                            If S000Opn(strMessage) Then

                                'フォーカスのあるグリッド定義
                                Select Case frmWork.Name

                                    ' There is a single grid: M000Mei refills it with 0 as its row
                                    ' argument, then the saved cell is reselected.
                                    Case "M000F"

                                        Call frm.GridArray_Get(intGetInd, intGetCol, gridparam)
                                        Call M000Mei(DirectCast(frmWork, M000F), 0, 20, gridparam.bytKub, gridparam.lngTbl, gridparam.lngRec)
                                        frmWork._TDBGrid_0.Sheets(0).SetActiveCell(i親ActRow, i親ActCol)

                                    ' Four chained grids are reloaded from the edited one onward,
                                    ' each called with the active row index of the grid before it,
                                    ' with later parameters read at intGetInd plus an offset and
                                    ' column 0. For example, intGetInd 1 reloads grid 1 from grid
                                    ' 0's row, restores the saved cell, then loads grid 2 from
                                    ' grid 1's row and grid 3 from grid 2's row. The cell must be
                                    ' restored before the next call, because the child reads that
                                    ' ActiveRowIndex.
                                    Case "M010F"
                                        Select Case intGetInd
                                            Case 0
                                                Call frm.GridArray_Get(intGetInd, intGetCol, gridparam)
                                                Call M010Mei(DirectCast(frmWork, M010F), 0, 20, gridparam.bytKub, gridparam.lngTbl, gridparam.lngRec, 0)
                                                frmWork._TDBGrid_0.Sheets(0).SetActiveCell(i親ActRow, i親ActCol)

                                                Call frm.GridArray_Get(intGetInd + 1, 0, gridparam)
                                                Call M010Mei(DirectCast(frmWork, M010F), 1, 20, gridparam.bytKub, gridparam.lngTbl, gridparam.lngRec, frmWork._TDBGrid_0.Sheets(0).ActiveRowIndex)

                                                Call frm.GridArray_Get(intGetInd + 2, 0, gridparam)
                                                Call M010Mei(DirectCast(frmWork, M010F), 2, 20, gridparam.bytKub, gridparam.lngTbl, gridparam.lngRec, frmWork._TDBGrid_1.Sheets(0).ActiveRowIndex)

                                                Call frm.GridArray_Get(intGetInd + 3, 0, gridparam)
                                                Call M010Mei(DirectCast(frmWork, M010F), 3, 20, gridparam.bytKub, gridparam.lngTbl, gridparam.lngRec, frmWork._TDBGrid_2.Sheets(0).ActiveRowIndex)

                                            Case 1
                                                Call frm.GridArray_Get(intGetInd, intGetCol, gridparam)
                                                Call M010Mei(DirectCast(frmWork, M010F), 1, 20, gridparam.bytKub, gridparam.lngTbl, gridparam.lngRec, frmWork._TDBGrid_0.Sheets(0).ActiveRowIndex)
                                                frmWork._TDBGrid_1.Sheets(0).SetActiveCell(i親ActRow, i親ActCol)

                                                Call frm.GridArray_Get(intGetInd + 1, 0, gridparam)
                                                Call M010Mei(DirectCast(frmWork, M010F), 2, 20, gridparam.bytKub, gridparam.lngTbl, gridparam.lngRec, frmWork._TDBGrid_1.Sheets(0).ActiveRowIndex)

                                                Call frm.GridArray_Get(intGetInd + 2, 0, gridparam)
                                                Call M010Mei(DirectCast(frmWork, M010F), 3, 20, gridparam.bytKub, gridparam.lngTbl, gridparam.lngRec, frmWork._TDBGrid_2.Sheets(0).ActiveRowIndex)

                                            Case 2
                                                Call frm.GridArray_Get(intGetInd, intGetCol, gridparam)
                                                Call M010Mei(DirectCast(frmWork, M010F), 2, 20, gridparam.bytKub, gridparam.lngTbl, gridparam.lngRec, frmWork._TDBGrid_1.Sheets(0).ActiveRowIndex)
                                                frmWork._TDBGrid_2.Sheets(0).SetActiveCell(i親ActRow, i親ActCol)

                                                Call frm.GridArray_Get(intGetInd + 1, 0, gridparam)
                                                Call M010Mei(DirectCast(frmWork, M010F), 3, 20, gridparam.bytKub, gridparam.lngTbl, gridparam.lngRec, frmWork._TDBGrid_2.Sheets(0).ActiveRowIndex)

                                            Case 3
                                                Call frm.GridArray_Get(intGetInd, intGetCol, gridparam)
                                                Call M010Mei(DirectCast(frmWork, M010F), 3, 20, gridparam.bytKub, gridparam.lngTbl, gridparam.lngRec, frmWork._TDBGrid_2.Sheets(0).ActiveRowIndex)
                                                frmWork._TDBGrid_3.Sheets(0).SetActiveCell(i親ActRow, i親ActCol)

                                        End Select

                                    ' Two grids follow the same parent-to-child order. Each
                                    ' M020Mei is followed by M020Ole for the same grid number.
                                    Case "M020F"
                                        Select Case intGetInd
                                            Case 0
                                                Call frm.GridArray_Get(intGetInd, intGetCol, gridparam)
                                                Call M020Mei(DirectCast(frmWork, M020F), 0, 20, gridparam.bytKub, gridparam.lngTbl, gridparam.lngRec, 0)
                                                Call M020Ole(DirectCast(frmWork, M020F), 0, 20, gridparam.bytKub, gridparam.lngTbl, gridparam.lngRec, frmWork._TDBGrid_0.Sheets(0).ActiveRowIndex)
                                                frmWork._TDBGrid_0.Sheets(0).SetActiveCell(i親ActRow, i親ActCol)

                                                Call frm.GridArray_Get(intGetInd + 1, 0, gridparam)
                                                Call M020Mei(DirectCast(frmWork, M020F), 1, 20, gridparam.bytKub, gridparam.lngTbl, gridparam.lngRec, frmWork._TDBGrid_0.Sheets(0).ActiveRowIndex)
                                                Call M020Ole(DirectCast(frmWork, M020F), 1, 20, gridparam.bytKub, gridparam.lngTbl, gridparam.lngRec, frmWork._TDBGrid_1.Sheets(0).ActiveRowIndex)

                                            Case 1
                                                Call frm.GridArray_Get(intGetInd, intGetCol, gridparam)
                                                Call M020Mei(DirectCast(frmWork, M020F), 1, 20, gridparam.bytKub, gridparam.lngTbl, gridparam.lngRec, frmWork._TDBGrid_0.Sheets(0).ActiveRowIndex)
                                                Call M020Ole(DirectCast(frmWork, M020F), 1, 20, gridparam.bytKub, gridparam.lngTbl, gridparam.lngRec, frmWork._TDBGrid_1.Sheets(0).ActiveRowIndex)
                                                frmWork._TDBGrid_1.Sheets(0).SetActiveCell(i親ActRow, i親ActCol)

                                        End Select

                                    ' Only intGetInd 1 and 2 reload here. The saved cell is
                                    ' restored between M040Mei and M040Ole, so M040Ole reads the
                                    ' restored row.
                                    Case "M040F"
                                        Select Case intGetInd
                                            Case 1
                                                Call frm.GridArray_Get(intGetInd, intGetCol, gridparam)
                                                Call M040Mei(DirectCast(frmWork, M040F), 1, 20, gridparam.bytKub, gridparam.lngTbl, gridparam.lngRec, 0)
                                                frmWork._TDBGrid_1.Sheets(0).SetActiveCell(i親ActRow, i親ActCol)
                                                Call M040Ole(DirectCast(frmWork, M040F), 1, 20, gridparam.bytKub, gridparam.lngTbl, gridparam.lngRec, frmWork._TDBGrid_1.Sheets(0).ActiveRowIndex)

                                                Call frm.GridArray_Get(intGetInd + 1, 0, gridparam)
                                                Call M040Mei(DirectCast(frmWork, M040F), 2, 20, gridparam.bytKub, gridparam.lngTbl, gridparam.lngRec, frmWork._TDBGrid_1.Sheets(0).ActiveRowIndex)
                                                Call M040Ole(DirectCast(frmWork, M040F), 2, 20, gridparam.bytKub, gridparam.lngTbl, gridparam.lngRec, frmWork._TDBGrid_2.Sheets(0).ActiveRowIndex)

                                            Case 2
                                                Call frm.GridArray_Get(intGetInd, intGetCol, gridparam)
                                                Call M040Mei(DirectCast(frmWork, M040F), 2, 20, gridparam.bytKub, gridparam.lngTbl, gridparam.lngRec, frmWork._TDBGrid_1.Sheets(0).ActiveRowIndex)
                                                frmWork._TDBGrid_2.Sheets(0).SetActiveCell(i親ActRow, i親ActCol)
                                                Call M040Ole(DirectCast(frmWork, M040F), 2, 20, gridparam.bytKub, gridparam.lngTbl, gridparam.lngRec, frmWork._TDBGrid_2.Sheets(0).ActiveRowIndex)

                                        End Select

                                    ' One grid, reloaded and reselected as in M000F.
                                    Case "M050F"
                                        Call frm.GridArray_Get(intGetInd, intGetCol, gridparam)
                                        Call M050Mei(DirectCast(frmWork, M050F), 0, 20, gridparam.bytKub, gridparam.lngTbl, gridparam.lngRec)
                                        frmWork._TDBGrid_0.Sheets(0).SetActiveCell(i親ActRow, i親ActCol)

                                    ' This form gets only the reconnect, with no reload.
                                    Case "M060F"

                                End Select


                            End If
                        End If
                    ' Only an even intGetInd reloads. E300Mei refills fpspread1 with 0 as its row
                    ' argument, the saved cell is restored, and E300Ole receives the saved row
                    ' directly instead of reading it back from the sheet.
                    Case 1
                        If S000Cls() Then
                            strMessage = Nothing
                            If S000Opn(strMessage) Then

                                Select Case intGetInd Mod 2

                                    Case 0

                                        'フォーカスのあるグリッド定義
                                        spread = frmWork.fpspread1

                                        Call frm.GridArray_Get(intGetInd, intGetCol, gridparam)
                                        Call E300Mei(DirectCast(frmWork, E310F), intGetInd, 20, gridparam.bytKub, gridparam.lngTbl, gridparam.lngRec, 0)
                                        spread.Sheets(0).SetActiveCell(i親ActRow, i親ActCol)
                                        Call E300Ole(DirectCast(frmWork, E310F), intGetInd, 20, gridparam.bytKub, 45, gridparam.lngRec, i親ActRow)

                                    Case 1

                                End Select
                            End If
                        End If
                    ' An even intGetInd reloads the parent and restores its cell, then loads child
                    ' grid intGetInd + 1 against the saved parent row. An odd intGetInd reloads
                    ' only the child from fpspread1's current row and restores the cell on
                    ' fpspread2. VB late binding ignores case, so FPspread1 and fpspread1 reach
                    ' the same member.
                    Case 2
                        If S000Cls() Then
                            strMessage = Nothing
                            If S000Opn(strMessage) Then

                                Select Case intGetInd Mod 2

                                    Case 0

                                        'フォーカスのあるグリッド定義
                                        spread = frmWork.fpspread1

                                        Call frm.GridArray_Get(intGetInd, intGetCol, gridparam)
                                        Call E400Mei(DirectCast(frmWork, E410F), intGetInd, 20, gridparam.bytKub, gridparam.lngTbl, gridparam.lngRec, 0)
                                        spread.Sheets(0).SetActiveCell(i親ActRow, i親ActCol)
                                        Call E400Ole(DirectCast(frmWork, E410F), intGetInd, 20, gridparam.bytKub, 55, gridparam.lngRec, i親ActRow)

                                        Call frm.GridArray_Get(intGetInd + 1, 0, gridparam)
                                        Call E400Mei(DirectCast(frmWork, E410F), intGetInd + 1, 20, gridparam.bytKub, gridparam.lngTbl, gridparam.lngRec, i親ActRow)
                                        Call E400Ole(DirectCast(frmWork, E410F), intGetInd + 1, 20, gridparam.bytKub, 55, gridparam.lngRec, frmWork.FPspread2.Sheets(0).ActiveRowIndex)

                                    Case 1

                                        'フォーカスのあるグリッド定義
                                        spread = frmWork.fpspread2

                                        Call frm.GridArray_Get(intGetInd, intGetCol, gridparam)
                                        Call E400Mei(DirectCast(frmWork, E410F), intGetInd, 20, gridparam.bytKub, gridparam.lngTbl, gridparam.lngRec, frmWork.FPspread1.Sheets(0).ActiveRowIndex)
                                        spread.Sheets(0).SetActiveCell(i親ActRow, i親ActCol)
                                        Call E400Ole(DirectCast(frmWork, E410F), intGetInd, 20, gridparam.bytKub, 55, gridparam.lngRec, i親ActRow)

                                End Select
                            End If
                        End If
                    ' Mode 3 does nothing after the loop.
                    Case 3

                    Case 101

                        'フォーカスのあるグリッド定義
                        If S000Cls() Then
                            strMessage = Nothing
                            If S000Opn(strMessage) Then

                                ' The refresh depends on which tab of TabControl3 is selected.
                                ' Tabs other than 0 and 1 get only the reconnect.
                                Select Case frmWork.TabControl3.SelectedIndex

                                    Case 0

                                        ' Nodes are cleared first, so the three F100Tre calls for
                                        ' T0, T1 and T2 do not add to the old tree. F100TreSel
                                        ' must run before F100Mei, which reads SelectedNode.Name
                                        ' and fails if SelectedNode is Nothing.
                                        frmWork.TreeView(0).Nodes.Clear()
                                        Call F100Tre(frmWork, 0, "T0")
                                        Call F100Tre(frmWork, 0, "T1")
                                        Call F100Tre(frmWork, 0, "T2")
                                        Call F100TreSel(frmWork)
                                        Call F100Mei(frmWork, 0, frmWork.TreeView(0).SelectedNode.Name)

                                    Case 1
                                        Call F100All(frmWork, 0)
                                End Select
                            End If
                        End If

                    ' Mode 200 gets no reconnect or reload.
                    Case 200

                End Select


        End Select

        ' These closing PBar calls finish the sequence started with the -1 call at the top.
        Call PBar(4, 0, "")
        Call PBar(4, 0, "")
        Call PBar(1, 0, "")

    End Sub


End Module
