' Adjusts the heights of Excel worksheet rows that hold wrapped text, working through a queue of
' marker rows in TempTable. Each pass takes one "Last" marker, which names a field by five ids and
' the sheet row it ends on. It measures how tall that field's cell must be by unmerging it,
' enlarging its font and auto-fitting it, and then puts the layout back. Height steps and counters
' are read from and written to AutoTable. When the needed height is more than the row has, rows
' above are taken over by merging or by moving height upward, and intPch is set to -1.
' E300OutAutoFont is called whenever a measured height reaches 409 points, the highest row height
' Excel allows.
Partial Module E300B
    ''' <summary>
    ''' Returns True once the queue is worked off. Returns False when E300OutAutoFont fails or an
    ''' exception is caught, and in the second case strException holds the message. TempTable is
    ''' used up: its rows are deleted or cleared as the passes go. intPou selects the height-step
    ''' entry in AutoTable.
    ''' </summary>
    Public Function E300OutLst(ByRef Q000F As g2.Q000F, ByRef frm As Object, ByRef wSheetExcel As Object, ByRef wRangeExcel As Object, ByRef AutoTable As System.Data.DataTable, ByRef TempTable As System.Data.DataTable, ByRef intPou As Short, ByRef intPch As Short, ByRef intPpr As Short, ByRef lngEndCou As Integer, ByRef strException As String) As Boolean
        Dim lngFirMID As Integer = 0
        Dim dblMaxFirstHeight As Single = 0
        Dim bytFirKub As Byte = 0
        Dim lngFirTbl As Integer = 0
        Dim lngFirRec As Integer = 0
        Dim lngFirFie As Integer = 0
        Dim datRow As System.Data.DataRow
        Dim lngFirDat, lngFirCel, lngRowCou, lngRowNum, lngColNum, lngRowSto, lngFirSiz As Integer
        Dim dblRowFor, dblRowHei, dblVelSiz, dblHelFor, dblRowInt, dblMerInt As Single
        Dim intRowSiz As Single
        Dim intRowMer As Short
        Dim strSelTxt As String
        Dim objSelTxt As Object

        ' conSel keeps its value from earlier passes because it is declared outside the loops. It
        ' is only read on the merged-cell path, where it is always set first.
        Dim conSel As Object = ""
        ' AutoTable.Rows.Find is given seven values here: the five field ids, then two text keys
        ' such as "cell" with intPou, or "Size" with "New".
        Dim key As Object() = New Object(6) {}
        Dim liKey(5) As Object
        Try
            lngFirCel = 0
            dblRowFor = 0
            ' intRowMer is set to 0 only here. Once a step merges cells upward it becomes -1, and
            ' no later step or pass in this call extends rows again.
            intRowMer = 0
            ' Each pass handles one field. The loop ends through the Clear branch when no "Last"
            ' marker is left, since deleted rows can still be counted in Rows.Count.
            Do While TempTable.Rows.Count > 0
                ' Only the first "Last" marker in view order is taken and removed, so each pass
                ' uses up exactly one.
                For Each rowSel As DataRowView In TempTable.DefaultView
                    If rowSel.Row("strTxt") = "Last" Then
                        'Prvý riadok fixovaný(kontrola či sú na ňom aj iné na spojenie textu)
                        lngFirMID = rowSel.Row("lngMID")
                        bytFirKub = rowSel.Row("bytKub")
                        lngFirTbl = rowSel.Row("lngTbl")
                        lngFirRec = rowSel.Row("lngRec")
                        lngFirFie = rowSel.Row("lngFie")
                        'Predchádzajúci prvý riadok prvého riadka
                        lngFirCel = rowSel.Row("lngDat")
                        rowSel.Row.Delete()
                        Exit For
                    End If
                Next
                ' The "Rows" row is kept per block with field id 0 (E300OutSub), so it is matched on
                ' the block's table and stays for the block's other fields.
                lngRowSto = 0
                ' If several "Rows" markers match, the last one in view order wins. Without a
                ' match lngRowSto stays 0, which later keeps the row extension from running.
                For Each rowSel As DataRowView In TempTable.DefaultView
                    If rowSel.Row("strTxt") = "Rows" AndAlso (lngFirMID = rowSel.Row("lngMID")) And (bytFirKub = rowSel.Row("bytKub")) And (lngFirTbl = rowSel.Row("lngTbl")) Then
                        'Predchádzajúci prvý riadok riadka na spojenie textu
                        lngRowSto = rowSel.Row("lngDat")
                    End If
                Next
                ' lngFirCel is 0 when no "Last" marker was found, because it is reset at the end
                ' of each pass, or when the marker itself held 0.
                If lngFirCel > 0 Then 'Ak je potrebné upraviť 
                    For Each rowSel As DataRowView In TempTable.DefaultView
                        ' Every queued row with the same five ids is one cell of the field. Its
                        ' lngDat is the sheet column, and lngFirCel is the sheet row they share.
                        If (lngFirMID = rowSel.Row("lngMID")) And (bytFirKub = rowSel.Row("bytKub")) And (lngFirTbl = rowSel.Row("lngTbl")) And (lngFirRec = rowSel.Row("lngRec")) And (lngFirFie = rowSel.Row("lngFie")) AndAlso dblRowFor > -1 Then
                            'Ak je prvý riadok posúvaný
                            lngFirDat = rowSel.Row("lngDat")
                            ' Only wrapped cells are measured. The others stay as they are, but
                            ' their queue rows are still deleted below.
                            If wSheetExcel.Cells(lngFirCel, lngFirDat).WrapText = True Then
                                intRowSiz = wSheetExcel.Cells(lngFirCel, lngFirDat).Font.Size
                                ' The font is enlarged by the margin setting only while measuring,
                                ' which gives the auto-fit height some headroom. The size saved in
                                ' intRowSiz is put back after the measurement.
                                wSheetExcel.Cells(lngFirCel, lngFirDat).Font.Size = intRowSiz + My.Settings.S100F_Print_Margin_line
                                lngRowCou = 0
                                ' A merged cell is unmerged because Excel's AutoFit does not size
                                ' rows for merged cells. The merge is rebuilt from strSelTxt after
                                ' measuring.
                                If wSheetExcel.Cells(lngFirCel, lngFirDat).MergeCells = True Then
                                    strSelTxt = wSheetExcel.Cells(lngFirCel, lngFirDat).MergeArea.Address
                                    dblRowHei = 0
                                    lngRowNum = lngFirCel
                                    ' Walks upward from lngFirCel, summing row heights while the
                                    ' merge area stays the same. For a merge over rows 8 to 10
                                    ' with lngFirCel 10, rows 10, 9 and 8 are summed and lngRowCou
                                    ' ends at 3, because the step to row 7 is counted before its
                                    ' test fails. At row 1 the walk stops without counting.
                                    Do While wSheetExcel.Cells(lngRowNum, lngFirDat).MergeArea.Address = strSelTxt
                                        dblRowHei += wSheetExcel.Rows(lngRowNum).RowHeight
                                        lngRowNum -= 1
                                        If lngRowNum = 0 Then
                                            Exit Do
                                        End If
                                        lngRowCou += 1
                                        If wSheetExcel.Cells(lngRowNum, lngFirDat).MergeCells = False Then
                                            Exit Do
                                        End If
                                    Loop
                                    ' dblRowInt becomes the height of the merged rows above
                                    ' lngFirCel, and dblRowHei the height of lngFirCel alone.
                                    ' Heights 15, 15 and 20 for rows 8 to 10 give dblRowInt 30 and
                                    ' dblRowHei 20.
                                    dblRowInt = dblRowHei - wSheetExcel.Rows(lngFirCel).RowHeight
                                    dblRowHei = wSheetExcel.Rows(lngFirCel).RowHeight
                                    dblHelFor = 0
                                    lngColNum = lngFirDat
                                    ' Does the same walk rightward over columns. dblMerInt ends as
                                    ' the width the merge adds beyond column lngFirDat.
                                    Do While wSheetExcel.Cells(lngFirCel, lngColNum).MergeArea.Address = strSelTxt
                                        dblHelFor += wSheetExcel.Columns(lngColNum).ColumnWidth
                                        lngColNum += 1
                                        If wSheetExcel.Cells(lngFirCel, lngColNum).MergeCells = False Then
                                            Exit Do
                                        End If
                                    Loop
                                    dblMerInt = dblHelFor - wSheetExcel.Columns(lngFirDat).ColumnWidth
                                    dblHelFor = wSheetExcel.Columns(lngFirDat).ColumnWidth
                                    ' The merge's text is in its top-left cell, which is the part
                                    ' of the address before the colon.
                                    conSel = wSheetExcel.Range(Left(strSelTxt, InStr(strSelTxt, ":") - 1)).Value
                                    wSheetExcel.Cells(lngFirCel, lngFirDat).MergeCells = False
                                    wSheetExcel.Cells(lngFirCel, lngFirDat).WrapText = True
                                    wSheetExcel.Cells(lngFirCel, lngFirDat).Value = conSel
                                    ' The single column is widened to the merge's full width, so
                                    ' the unmerged text wraps as it did across the merge.
                                    wSheetExcel.Columns(lngFirDat).ColumnWidth = dblHelFor + dblMerInt
                                Else
                                    ' An unmerged cell has no extra rows or width, so dblRowInt
                                    ' and dblMerInt are 0 and lngRowCou stays 0.
                                    strSelTxt = ""
                                    dblRowHei = wSheetExcel.Rows(lngFirCel).RowHeight
                                    dblRowInt = 0
                                    dblHelFor = wSheetExcel.Columns(lngFirDat).ColumnWidth
                                    dblMerInt = 0
                                End If
                                ' An empty cell needs no more than its current total height, so
                                ' AutoFit is skipped.
                                If Len(wSheetExcel.Cells(lngFirCel, lngFirDat).Value) > 0 Then
                                    wSheetExcel.Rows(lngFirCel).AutoFit()
                                    dblRowFor = wSheetExcel.Rows(lngFirCel).RowHeight
                                Else
                                    dblRowFor = dblRowHei + dblRowInt
                                End If
                                key(0) = lngFirMID
                                key(1) = bytFirKub
                                key(2) = lngFirTbl
                                key(3) = lngFirRec
                                key(4) = lngFirFie
                                key(5) = "cell"
                                key(6) = intPou.ToString
                                ' The "cell" entry for this field and intPou holds the height step
                                ' dblVelSiz. Without that entry no rounding is done.
                                datRow = AutoTable.Rows.Find(key)
                                If datRow Is Nothing Then
                                    dblVelSiz = 0
                                Else
                                    dblVelSiz = datRow("lngDat")
                                End If
                                'Čo má byť vysunuté pod obsahom prvého riadka
                                Dim lngCelVel As Integer = lngFirDat
                                Dim lngCelRow As Integer = lngFirCel
                                If dblRowFor >= 409 Then
                                    ' When more than one merged row was counted, the text is split
                                    ' in two. The upper part is measured against dblRowInt as the
                                    ' height limit, and the rest against 409.
                                    If lngRowCou > 1 Then
                                        'V prvom riadku bude posun
                                        If Len(conSel) > 0 Then
                                            ' The text is split in proportion to the heights. The
                                            ' upper rows get Left(Len * rowInt / (rowInt +
                                            ' rowHei)) + 1 characters: 300 characters with rowInt
                                            ' 30 and rowHei 20 give 181. The rest is taken from
                                            ' character 182 on.
                                            objSelTxt = Left(conSel, Int(Len(conSel) * (dblRowInt / (dblRowInt + dblRowHei))) + 1)
                                            wSheetExcel.Cells(lngFirCel, lngFirDat).Value = objSelTxt
                                            wSheetExcel.Rows(lngFirCel).AutoFit()
                                            dblRowFor = wSheetExcel.Rows(lngFirCel).RowHeight
                                            If dblRowFor >= dblRowInt Then
                                                dblMaxFirstHeight = dblRowInt
                                                If E300OutAutoFont(Q000F, frm, wSheetExcel, wRangeExcel, dblRowFor, dblVelSiz, dblMaxFirstHeight, intRowSiz, lngCelVel, lngCelRow, strException) Then
                                                Else
                                                    Return False
                                                End If
                                            End If
                                            ' Mid starts at the computed length plus 2, right
                                            ' after the upper part, so no character is repeated or
                                            ' lost.
                                            objSelTxt = Mid(conSel, Int(Len(conSel) * (dblRowInt / (dblRowInt + dblRowHei))) + 2)
                                            wSheetExcel.Cells(lngFirCel, lngFirDat).Value = objSelTxt
                                            wSheetExcel.Rows(lngFirCel).AutoFit()
                                            dblRowFor = wSheetExcel.Rows(lngFirCel).RowHeight
                                            If dblRowFor >= 409 Then
                                                'Prispôsobiť veľkosť, aby zmestilo sa
                                                dblMaxFirstHeight = 409
                                                If E300OutAutoFont(Q000F, frm, wSheetExcel, wRangeExcel, dblRowFor, dblVelSiz, dblMaxFirstHeight, intRowSiz, lngCelVel, lngCelRow, strException) Then
                                                Else
                                                    Return False
                                                End If
                                            End If
                                        End If
                                    Else
                                        ' Reached when lngRowCou is at most 1, which includes
                                        ' unmerged cells. The whole text is measured against 409.
                                        dblMaxFirstHeight = 409
                                        If E300OutAutoFont(Q000F, frm, wSheetExcel, wRangeExcel, dblRowFor, dblVelSiz, dblMaxFirstHeight, intRowSiz, lngCelVel, lngCelRow, strException) Then
                                        Else
                                            Return False
                                        End If
                                    End If
                                End If
                                ' Rounds the height up to a whole number of steps, then steps back
                                ' below 409. With a step of 15, a height of 47 becomes 60 and a
                                ' height of 420 becomes 405.
                                If dblVelSiz > 0 Then
                                    If dblRowFor Mod dblVelSiz > 0 Then
                                        dblRowFor = (dblRowFor \ dblVelSiz + 1) * dblVelSiz
                                    Else
                                        dblRowFor = (dblRowFor \ dblVelSiz) * dblVelSiz
                                    End If
                                    Do While dblRowFor >= 409
                                        dblRowFor -= dblVelSiz
                                    Loop
                                End If
                                ' The needed height is now held in dblRowFor, so the row and
                                ' column are returned to their original size before any extension.
                                wSheetExcel.Rows(lngFirCel).RowHeight = dblRowHei
                                If Len(strSelTxt) Then
                                    wSheetExcel.Columns(lngFirDat).ColumnWidth = dblHelFor
                                    ' The cell is cleared so only one value lies in the area when
                                    ' it is merged again. The text is then written back and the
                                    ' original font size is restored.
                                    wSheetExcel.Cells(lngFirCel, lngFirDat).Value = ""
                                    wSheetExcel.Range(strSelTxt).Merge(False)
                                    wSheetExcel.Cells(lngFirCel, lngFirDat).Value = conSel
                                    wSheetExcel.Cells(lngFirCel, lngFirDat).MergeArea.Font.Size = intRowSiz
                                Else
                                    wSheetExcel.Cells(lngFirCel, lngFirDat).Font.Size = intRowSiz
                                End If
                                ' Extension is needed only when the rounded height is more than
                                ' the original total of this row plus the merged rows above.
                                ' dblRowNed keeps that target while dblRowFor tracks the height
                                ' gained.
                                If (dblRowHei + dblRowInt) < dblRowFor Then
                                    Dim dblRowNed As Single = dblRowFor
                                    dblRowFor = wSheetExcel.Rows(lngFirCel).RowHeight
                                    Do While dblRowFor < dblRowNed
                                        ' lngRowSto counts the rows still available above. Each
                                        ' step uses one, and at 1 or less the loop stops.
                                        If lngRowSto > 1 Then
                                            'Ak ide o poslednú spojitosť
                                            If intRowMer = 0 Then
                                                ' The "Size"/"New" entry counts how many times this
                                                ' field took a row above. It is created with 1 on
                                                ' the first step and raised by one after that.
                                                key(0) = lngFirMID
                                                key(1) = bytFirKub
                                                key(2) = lngFirTbl
                                                key(3) = lngFirRec
                                                key(4) = lngFirFie
                                                key(5) = "Size"
                                                key(6) = "New"
                                                datRow = AutoTable.Rows.Find(key)
                                                If datRow Is Nothing Then
                                                    lngFirSiz = 0
                                                Else
                                                    lngFirSiz = datRow("lngDat")
                                                End If
                                                lngFirSiz += 1
                                                If datRow Is Nothing Then
                                                    Dim autRow As DataRow = AutoTable.NewRow
                                                    autRow("lngMID") = lngFirMID
                                                    autRow("bytKub") = bytFirKub
                                                    autRow("lngTbl") = lngFirTbl
                                                    autRow("lngRec") = lngFirRec
                                                    autRow("lngFie") = lngFirFie
                                                    autRow("strTx0") = "Size"
                                                    autRow("strTx1") = "New"
                                                    autRow("lngDat") = lngFirSiz
                                                    AutoTable.Rows.Add(autRow)
                                                Else
                                                    datRow.BeginEdit()
                                                    datRow("lngDat") = lngFirSiz
                                                    datRow.EndEdit()
                                                End If
                                                ' If the two rows together would exceed 409, height
                                                ' cannot simply be moved up. Instead every cell of
                                                ' the field is merged with the cell above, and
                                                ' intRowMer blocks any further step.
                                                If wSheetExcel.Rows(lngFirCel - 1).RowHeight + wSheetExcel.Rows(lngFirCel).RowHeight > 409 Then
                                                    intRowMer = -1
                                                    For Each rowDel As DataRowView In TempTable.DefaultView
                                                        If (lngFirMID = rowDel.Row("lngMID")) And (bytFirKub = rowDel.Row("bytKub")) And (lngFirTbl = rowDel.Row("lngTbl")) And (lngFirRec = rowDel.Row("lngRec")) And (lngFirFie = rowDel.Row("lngFie")) Then
                                                            ' In the field's own column, the cell is cleared and
                                                            ' merged with the row above, and the height of that
                                                            ' row counts toward the target.
                                                            If lngFirDat = rowDel.Row("lngDat") Then
                                                                wSheetExcel.Cells(lngFirCel, lngFirDat).Value = ""
                                                                wSheetExcel.Range(wSheetExcel.Cells(lngFirCel, lngFirDat), wSheetExcel.Cells(lngFirCel - 1, lngFirDat)).Merge()
                                                                dblRowFor += wSheetExcel.Rows(lngFirCel - 1).RowHeight
                                                            Else
                                                                'Ak bunka je súčasťou merge potom
                                                                'posuň o obsah
                                                                If wSheetExcel.Cells(lngFirCel, rowDel.Row.Item("lngDat")).MergeCells = True Then
                                                                    'Posun nasledujúcej bunky v spoji
                                                                    'Take merge a prehodit obsah
                                                                    If wSheetExcel.Cells(lngFirCel, rowDel.Row.Item("lngDat")).MergeArea.Address = wSheetExcel.Cells(lngFirCel - 1, rowDel.Row.Item("lngDat")).MergeArea.Address Then
                                                                        'Toto je nepravdepodobné aby dva kroky v smere hore
                                                                        'mali ešte ten istí merge ale ak zrovna má tak nič nespravis
                                                                    Else
                                                                        'Tu len vymaž a daj do kopy
                                                                        wSheetExcel.Cells(lngFirCel, rowDel.Row.Item("lngDat")).Value = ""
                                                                        wSheetExcel.Range(wSheetExcel.Cells(lngFirCel - 1, rowDel.Row.Item("lngDat")), wSheetExcel.Cells(lngFirCel, rowDel.Row.Item("lngDat"))).Merge()
                                                                    End If
                                                                Else
                                                                    'Neprázdnu bunku skopíruj na seba
                                                                    wSheetExcel.Cells(lngFirCel, rowDel.Row.Item("lngDat")).Value = ""
                                                                    wSheetExcel.Range(wSheetExcel.Cells(lngFirCel - 1, rowDel.Row.Item("lngDat")), wSheetExcel.Cells(lngFirCel, rowDel.Row.Item("lngDat"))).Merge()
                                                                End If
                                                            End If
                                                        End If
                                                    Next
                                                Else
                                                    ' Otherwise the row above takes on this row's height
                                                    ' and this row gets height 0. dblRowFor then reads
                                                    ' the combined height.
                                                    wSheetExcel.Rows(lngFirCel - 1).RowHeight = wSheetExcel.Rows(lngFirCel - 1).RowHeight + wSheetExcel.Rows(lngFirCel).RowHeight
                                                    wSheetExcel.Rows(lngFirCel).RowHeight = 0
                                                    dblRowFor = wSheetExcel.Rows(lngFirCel - 1).RowHeight
                                                End If
                                                ' The field now ends one row higher, so lngFirCel
                                                ' moves up and one available row is used. intPch =
                                                ' -1 reports this to the caller.
                                                lngFirCel -= 1
                                                lngRowSto -= 1
                                                intPch = -1
                                            Else
                                                Exit Do
                                            End If
                                        Else
                                            Exit Do
                                        End If
                                    Loop
                                    dblRowInt = 0
                                End If
                            End If
                        End If
                    Next
                    ' All queue rows of this field are removed, whether they were measured or not,
                    ' so the next pass starts from another "Last" marker.
                    For Each rowSel As DataRowView In TempTable.DefaultView
                        If (lngFirMID = rowSel.Row("lngMID")) And (bytFirKub = rowSel.Row("bytKub")) And (lngFirTbl = rowSel.Row("lngTbl")) And (lngFirRec = rowSel.Row("lngRec")) And (lngFirFie = rowSel.Row("lngFie")) Then
                            rowSel.Row.Delete()
                        End If
                    Next
                Else
                    'Nebude prispôsobovanie takže vyhod všetko
                    TempTable.Rows.Clear()
                    Exit Do
                End If
                ' Reset so the next pass sees 0 unless it finds a new marker, and so dblRowFor
                ' again passes the > -1 test in the match.
                lngFirCel = 0
                dblRowFor = 0
            Loop
        Catch ex As Exception
            ' Any exception from the sheet calls or the tables ends the whole run. It is logged,
            ' copied to strException, and False is returned.
            Log(1, ex.Message, EventLogEntryType.Error)
            strException = ex.Message
            Return False
        End Try
        Return True
    End Function

End Module
