' Refreshes a form's Excel template against its item rows and stores the result back. A first pass
' over the t_0012 or t_1012 rows turns null vch010 labels into empty text and clears int005 on
' rows that must be placed again. The workbook is then opened in Excel, and each commented cell's
' font and box are handed to T100UpdSub. A second pass over the same query takes each row with a
' null int005 and any of tin010, int010 or int011 nonzero. It writes the row into the next free
' column-A cell of its sheet, tags that cell with a hidden comment holding the row's key, copies
' the key into int005, and then saves the book. For J000F and O000F the saved file is then copied
' as bytes into ima010 of t_0011 or t_1011, which works only because Excel has closed the file by
' then.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports ADODB
Imports FarPoint.Win.Spread


Partial Module T100B
    ''' <summary>
    ''' frm is late-bound, so it must expose Name, intTool, lngUID, strFile and, except for O000F,
    ''' lngMID. True comes back only when the end is reached. Each failure caught in this body
    ''' copies its message into strException before returning False; for the two T100UpdSub failures
    ''' strException is handed to that call instead.
    ''' </summary>
    Public Function T100Upd(ByRef frm As Object, ByRef strException As String) As Boolean
        Dim strSQL As String = ""
        Dim rs As New ADODB_Processing.Recordset
        ' rss(0) holds the item rows in both passes, reopened with the same strSQL; rss(1) holds
        ' the template row for J000F and O000F.
        Dim rss(3) As ADODB.Recordset '0:t_0012(t_0011)／1:t_1012(t_1011)／2:temp／3:temp
        ' intCT picks the key column: the key is read from field "int" & Format(intCT + 1, "000"),
        ' so 1 gives int002 and 0 gives int001, the same columns the queries sort by.
        Dim intCT As Short

        Dim objStream As ADODB.Stream
        Dim ExcelApp As Object = Nothing
        Dim ExcelBooks As Object = Nothing
        Dim ExcelBook As Object = Nothing

        Dim ExcelWSheet As Object
        Dim ExcelWSht As Object '*** 2004.02.17

        ' Holds the worksheet count at first, later the sheet number chosen for the current row.
        Dim sin014 As Short
        ' Takes the prior DisplayAlerts setting, then is reused as the flag of the row searches in
        ' the second pass.
        Dim flg As Short
        Dim sin020 As Short
        Dim sin021 As Short
        Dim sin022 As String
        Dim sin023 As Short
        Dim lngInc As Integer
        Dim lngTopN As Integer
        Dim lngLeftN As Integer
        Dim lngWidthN As Integer '***2005.01.13
        Dim lngHeightN As Integer '***2005.01.13
        ' Next candidate row in column A per sheet, indexed by sheet number from 1; entries start
        ' at 0 and go up by one before each item is placed.
        Dim intCT_wk() As Integer
        ' Row of the sheet's last used cell; the item goes just below it when the column-A search
        ' throws.
        Dim intRw As Integer

        ' PBar is called with (-1, 4, caption) before any work, with (4, 0, "") after each phase,
        ' and with (1, 0, "") in the closing Finally.
        Call PBar(-1, 4, "テンプレート 更新中")
        Call PBar(4, 0, "")
        Try
            ' The form name selects table, tin000 offset and key column: with intTool 2, E000F
            ' filters tin000 = 12, J000F and O000F tin000 = 32.
            Select Case frm.Name
                Case "E000F"
                    strSQL = SQL_SELECT_FROM("t_0012") _
                        & " WHERE tin000 = " & CStr(frm.intTool + 10) _
                        & " AND int000 = " & CStr(frm.lngUID) _
                        & " AND int001 = " & CStr(frm.lngMID) _
                        & " ORDER BY int002"

                    intCT = 1
                Case "J000F"
                    strSQL = SQL_SELECT_FROM("t_0012") _
                        & " WHERE tin000 = " & CStr(frm.intTool + 30) _
                        & " AND int000 = " & CStr(frm.lngUID) _
                        & " AND int001 = " & CStr(frm.lngMID) _
                        & " ORDER BY int002"
                    intCT = 1
                Case "O000F"
                    ' O000F rows live in t_1012 and are filtered by user only, with int001 as both
                    ' sort and key column, hence intCT = 0.
                    strSQL = SQL_SELECT_FROM("t_1012") _
                        & " WHERE tin000 = " & CStr(frm.intTool + 30) _
                        & " AND int000 = " & CStr(frm.lngUID) _
                        & " ORDER BY int001"

                    intCT = 0
            End Select

            ' rs wraps the recordset: as used here, Open and Update return False on failure and
            ' leave the text in rs.Exception. The same strSQL is reopened for the second pass, so
            ' both passes see the same rows in the same order.
            If rs.Open(My.Settings.ADODB_ConnectionClass, rss(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                Try
                    If rs.MoveFirst(rss(0)) = True Then
                        Do Until rss(0).EOF = True
                            ' A null label becomes empty text, so the second pass never writes
                            ' DBNull into a cell.
                            If IsDBNull(rss(0).Fields("vch010").Value) = True Then
                                rss(0).Fields("vch010").Value = ""
                            End If

                            ' With tin010, int010 and int011 all zero, int005 is cleared only when
                            ' it equals True; any other value is kept, so the second pass skips
                            ' that row. With any of the three nonzero, int005 is always cleared,
                            ' so the second pass writes the row into the book again.
                            If rss(0).Fields("tin010").Value = 0 And rss(0).Fields("int010").Value = 0 And rss(0).Fields("int011").Value = 0 Then
                                If Not IsDBNull(rss(0).Fields("int005").Value) Then
                                    If rss(0).Fields("int005").Value = True Then
                                        rss(0).Fields("int005").Value = System.DBNull.Value
                                        '2004.07.03
                                        'フォントに戻す
                                    End If
                                End If
                            Else
                                rss(0).Fields("int005").Value = System.DBNull.Value
                                '2004.07.03
                                'フォントに戻す
                            End If

                            ' Each row is saved as it is visited; on failure the pending edit is
                            ' cancelled, and the Finally closes the recordset before the return
                            ' takes effect.
                            If rs.Update(rss(0)) = False Then
                                Call Log(1, rs.Exception, EventLogEntryType.Warning)
                                strException = rs.Exception
                                rs.CancelUpdate(rss(0))
                                T100Upd = False
                                Exit Function
                            End If

                            rss(0).MoveNext()
                        Loop
                    End If

                Catch ex As Exception
                    Call Log(2, ex.Message, EventLogEntryType.Error)
                    strException = ex.Message
                    T100Upd = False
                    Exit Function
                Finally
                    Call rs.Close(rss(0))
                End Try
            Else
                Call Log(3, rs.Exception, EventLogEntryType.Warning)
                strException = rs.Exception
                T100Upd = False
                Exit Function
            End If

            Try
                ' Excel is driven late-bound through COM; application, workbooks and book are kept
                ' in separate variables so the Finally at the end can close and release each one,
                ' even after a failure here.
                ExcelApp = CreateObject("Excel.Application")
                ExcelBooks = ExcelApp.Workbooks
                ' The template sits in the temp folder under Manufacturer and ProductName
                ' subfolders; the same path is read back as bytes at the end.
                ExcelBook = ExcelBooks.Open(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile)
                flg = ExcelBook.Application.DisplayAlerts
                ' With alerts off, the edits, Save and Close raise no Excel prompts.
                ExcelBook.Application.DisplayAlerts = False
                If Not ExcelBook Is Nothing Then

                    sin014 = ExcelBook.WorkSheets.Count

                    ' Sized to the sheet count, so sheet numbers 1 to count index it directly.
                    ReDim intCT_wk(sin014) '***2007.04.04-1  #2631対応  

                    ExcelBook.Windows(1).Visible = True
                    For Each ExcelWSht In ExcelBook.Worksheets
                        ' Only sheets carrying comments are walked, since SpecialCells raises an
                        ' error when it finds no matching cell.
                        If ExcelWSht.Comments.Count Then

                            ' SpecialCells(-4144) is Excel's comment-cell type; called on the
                            ' single cell A1 it searches the sheet's used range, so this visits
                            ' every commented cell.
                            For Each ExcelWSheet In ExcelWSht.Range("A1").SpecialCells(-4144) '///
                                If ExcelWSheet.MergeCells = True Then
                                    ' For a merged area only the cell whose address opens
                                    ' MergeArea.Address is handled, so the area is passed once:
                                    ' for $B$3 in $B$3:$D$4 the first four characters match.
                                    If Left(ExcelWSheet.MergeArea.Address, Len(ExcelWSheet.Address)) = ExcelWSheet.Address Then
                                        ' Excel returns Null, seen here as DBNull, for a font
                                        ' property that is mixed across a range; the settings font
                                        ' fills each such gap.
                                        If Not IsDBNull(ExcelWSheet.MergeArea.Font.Bold) Then
                                            sin020 = ExcelWSheet.MergeArea.Font.Bold
                                        Else
                                            sin020 = My.Settings.S100F_Font_Control.Bold
                                        End If
                                        If Not IsDBNull(ExcelWSheet.MergeArea.Font.Italic) Then
                                            sin021 = ExcelWSheet.MergeArea.Font.Italic
                                        Else
                                            sin021 = My.Settings.S100F_Font_Control.Italic
                                        End If
                                        If Not IsDBNull(ExcelWSheet.MergeArea.Font.Name) Then
                                            sin022 = ExcelWSheet.MergeArea.Font.Name
                                        Else
                                            sin022 = My.Settings.S100F_Font_Control.Name
                                        End If
                                        If Not IsDBNull(ExcelWSheet.MergeArea.Font.Size) Then
                                            sin023 = ExcelWSheet.MergeArea.Font.Size
                                        Else
                                            sin023 = My.Settings.S100F_Font_Control.Size
                                        End If
                                        ' Position and size come from the whole merged area, not
                                        ' the single cell.
                                        lngLeftN = ExcelWSheet.MergeArea.Left
                                        lngTopN = ExcelWSheet.MergeArea.Top
                                        lngWidthN = ExcelWSheet.MergeArea.Width '***2005.01.13
                                        lngHeightN = ExcelWSheet.MergeArea.Height '***2005.01.13
                                        ' A False from T100UpdSub stops the run; the Finally below
                                        ' still closes Excel without saving.
                                        If T100UpdSub(frm, _
                                                     ExcelWSht, _
                                                     ExcelWSheet, _
                                                     intCT, _
                                                     sin020, _
                                                     sin021, _
                                                     sin022, _
                                                     sin023, _
                                                     lngLeftN, _
                                                     lngTopN, _
                                                     lngWidthN, _
                                                     lngHeightN, _
                                                     strException) = False Then
                                            T100Upd = False
                                            Exit Function
                                        End If
                                    End If
                                Else
                                    ' A commented cell outside any merge is handled the same way,
                                    ' reading font and box from the cell itself.
                                    If Not IsDBNull(ExcelWSheet.Font.Bold) Then
                                        sin020 = ExcelWSheet.Font.Bold
                                    Else
                                        sin020 = My.Settings.S100F_Font_Control.Bold
                                    End If
                                    If Not IsDBNull(ExcelWSheet.Font.Italic) Then
                                        sin021 = ExcelWSheet.Font.Italic
                                    Else
                                        sin021 = My.Settings.S100F_Font_Control.Italic
                                    End If
                                    If Not IsDBNull(ExcelWSheet.Font.Name) Then
                                        sin022 = ExcelWSheet.Font.Name
                                    Else
                                        sin022 = My.Settings.S100F_Font_Control.Name
                                    End If
                                    If Not IsDBNull(ExcelWSheet.Font.Size) Then
                                        sin023 = ExcelWSheet.Font.Size
                                    Else
                                        sin023 = My.Settings.S100F_Font_Control.Size
                                    End If
                                    lngLeftN = ExcelWSheet.Left
                                    lngTopN = ExcelWSheet.Top
                                    lngWidthN = ExcelWSheet.Width '***2005.01.13
                                    lngHeightN = ExcelWSheet.Height '***2005.01.13
                                    If T100UpdSub(frm, _
                                                  ExcelWSht, _
                                                  ExcelWSheet, _
                                                  intCT, _
                                                  sin020, _
                                                  sin021, _
                                                  sin022, _
                                                  sin023, _
                                                  lngLeftN, _
                                                  lngTopN, _
                                                  lngWidthN, _
                                                  lngHeightN, _
                                                  strException) = False Then
                                        T100Upd = False
                                        Exit Function
                                    End If
                                End If
                            Next ExcelWSheet '///

                        End If '*** ExcelWSht.Comments.Count
                    Next ExcelWSht
                    Call PBar(4, 0, "")

                    ' Second pass: the query is reopened so rows whose int005 is null can be
                    ' placed into the book.
                    If rs.Open(My.Settings.ADODB_ConnectionClass, rss(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                        Try
                            If rs.MoveFirst(rss(0)) = True Then
                                Do Until rss(0).EOF = True
                                    If IsDBNull(rss(0).Fields("int005").Value) Then
                                        ' sin010 picks the row's sheet; 0 or a number above the
                                        ' sheet count falls back to sheet 1. With three sheets, 2
                                        ' stays 2 while 0 and 5 become 1.
                                        If rss(0).Fields("sin010").Value <= ExcelBook.WorkSheets.Count Then
                                            sin014 = rss(0).Fields("sin010").Value
                                            If sin014 = 0 Then
                                                sin014 = 1
                                            End If
                                        Else
                                            sin014 = 1
                                        End If


                                        ExcelWSht = ExcelBook.Worksheets(sin014)

                                        ' Rows with tin010, int010 and int011 all zero get no
                                        ' cell; only their sheet number is rewritten below.
                                        If rss(0).Fields("tin010").Value = 0 And rss(0).Fields("int010").Value = 0 And rss(0).Fields("int011").Value = 0 Then
                                        Else
                                            ' The candidate starts one past the last row placed on
                                            ' this sheet, so a sheet's first item is tried at row
                                            ' 1.
                                            intCT_wk(sin014) = intCT_wk(sin014) + 1 '***2007.04.04-2
                                            ' The comment scan repeats until a full pass moves
                                            ' nothing, so the candidate never lands on a column-A
                                            ' cell that already has a comment, where AddComment
                                            ' would fail.
                                            If ExcelWSht.Comments.Count Then
                                                flg = 0
                                                Do While flg = 0
                                                    flg = -1

                                                    For Each ExcelWSheet In ExcelWSht.Range("A1").SpecialCells(-4144)
                                                        If ExcelWSheet.MergeCells = True Then
                                                            ' A merged area starting at the candidate row in
                                                            ' column A counts as taken: with candidate 3,
                                                            ' "$A$3:$C$3" begins with "$A$3:" and the candidate
                                                            ' moves to 4. The trailing colon keeps row 3 from
                                                            ' matching an area such as "$A$30:$C$30".
                                                            If Left(ExcelWSheet.MergeArea.Address, Len("$A$" & VB6.Format(intCT_wk(sin014)) & ":")) = "$A$" & VB6.Format(intCT_wk(sin014)) & ":" Then '***2005.01.13
                                                                intCT_wk(sin014) = intCT_wk(sin014) + 1 '***2005.01.13

                                                                flg = 0
                                                            End If
                                                        ElseIf ExcelWSheet.Address = "$A$" & VB6.Format(intCT_wk(sin014)) Then '***2005.01.13
                                                            intCT_wk(sin014) = intCT_wk(sin014) + 1 '***2005.01.13


                                                            flg = 0
                                                        End If
                                                    Next ExcelWSheet
                                                Loop
                                            End If

                                            ' The sheet's last used cell (SpecialCells(11))
                                            ' decides whether a search is needed: a candidate
                                            ' below it is already free, so flg becomes -1 and the
                                            ' column-A checks are skipped; otherwise intRw keeps
                                            ' that row.
                                            flg = 0
                                            For Each ExcelWSheet In ExcelWSht.Range("A1").SpecialCells(11)
                                                If intCT_wk(sin014) > ExcelWSheet.Row Then
                                                    flg = -1
                                                Else
                                                    intRw = ExcelWSheet.Row
                                                End If
                                            Next ExcelWSheet

                                            If flg = 0 Then
                                                Try
                                                    Dim rngConst As Object = Nothing
                                                    Try
                                                        ' Column-A cells holding constants (type 2, with 23
                                                        ' combining numbers, text, logical and error values)
                                                        ' come in ascending row order, so one pass suffices:
                                                        ' with candidate 3 and text in A3 and A4 it moves to
                                                        ' 4, then 5. When nothing matches, SpecialCells
                                                        ' throws, and that is read as no cells.
                                                        rngConst = ExcelWSht.Range("A:A").SpecialCells(2, 23)
                                                    Catch exNone As Exception
                                                        rngConst = Nothing
                                                    End Try
                                                    If Not rngConst Is Nothing Then
                                                    For Each ExcelWSheet In rngConst
                                                        If ExcelWSheet.MergeCells = True Then
                                                            ' A merged area is compared by its first row. For a single cell,
                                                            ' Substring(3) strips "$A$", so "$A$12" becomes 12.
                                                            If ExcelWSheet.MergeArea.Row = intCT_wk(sin014) Then
                                                                intCT_wk(sin014) = intCT_wk(sin014) + 1
                                                            End If
                                                        Else
                                                            If CLng(ExcelWSheet.Address.Substring(3)) = intCT_wk(sin014) Then
                                                                intCT_wk(sin014) = intCT_wk(sin014) + 1
                                                            End If
                                                        End If
                                                    Next ExcelWSheet
                                                    End If
                                                    Dim rngFormula As Object = Nothing
                                                    Try
                                                        ' The same step for formula cells (-4123), again
                                                        ' treating no match as no cells.
                                                        rngFormula = ExcelWSht.Range("A:A").SpecialCells(-4123, 23)
                                                    Catch exNone As Exception
                                                        rngFormula = Nothing
                                                    End Try
                                                    If Not rngFormula Is Nothing Then
                                                    For Each ExcelWSheet In rngFormula
                                                        If ExcelWSheet.MergeCells = True Then
                                                            If ExcelWSheet.MergeArea.Row = intCT_wk(sin014) Then
                                                                intCT_wk(sin014) = intCT_wk(sin014) + 1
                                                            End If
                                                        Else
                                                            If CLng(ExcelWSheet.Address.Substring(3)) = intCT_wk(sin014) Then
                                                                intCT_wk(sin014) = intCT_wk(sin014) + 1
                                                            End If
                                                        End If
                                                    Next ExcelWSheet
                                                    End If
                                                    ' The candidate then moves to the first blank
                                                    ' column-A cell at or below it: blanks above are
                                                    ' passed over, one at the candidate stops the walk,
                                                    ' one further down lifts the candidate to its row.
                                                    ' Candidate 5 with blanks at A2 and A8 ends at 8.
                                                    For Each ExcelWSheet In ExcelWSht.Range("A:A").SpecialCells(4)
                                                        If ExcelWSheet.MergeCells = True Then
                                                            If ExcelWSheet.MergeArea.Row > intCT_wk(sin014) Then
                                                                Do While ExcelWSheet.MergeArea.Row > intCT_wk(sin014)
                                                                    intCT_wk(sin014) = intCT_wk(sin014) + 1
                                                                Loop
                                                                Exit For
                                                            End If

                                                            If ExcelWSheet.MergeArea.Row = intCT_wk(sin014) Then
                                                                Exit For
                                                            End If
                                                        Else
                                                            If CLng(ExcelWSheet.Address.Substring(3)) > intCT_wk(sin014) Then
                                                                Do While CLng(ExcelWSheet.Address.Substring(3)) > intCT_wk(sin014)
                                                                    intCT_wk(sin014) = intCT_wk(sin014) + 1
                                                                Loop
                                                                Exit For
                                                            End If

                                                            If CLng(ExcelWSheet.Address.Substring(3)) = intCT_wk(sin014) Then
                                                                Exit For
                                                            End If
                                                        End If
                                                    Next ExcelWSheet
                                                Catch ex As Exception
                                                    ' Any failure in the search, including column A
                                                    ' having no blank cell in the used range, puts the
                                                    ' item just below the last used row: last row 40
                                                    ' gives 41.
                                                    intCT_wk(sin014) = intRw + 1
                                                End Try
                                            End If

                                            '*** 2005.04.06 E000 no#1950
                                            If intCT_wk(sin014) > 65536 Then
                                                ' The run stops with a message naming the sheet and
                                                ' the 65536-row limit of column A; the Finally
                                                ' closes the book unsaved.
                                                strException = "シート " & ExcelWSht.Name & " の A列は 65536行使用されています項目を追加できません。"
                                                T100Upd = False
                                                Exit Function
                                            End If

                                            '///
                                            With ExcelWSht.Range("A" & VB6.Format(intCT_wk(sin014))) '***2005.01.13
                                                ' The label goes into column A at the chosen row;
                                                ' the hidden comment added next makes the comment
                                                ' scan above treat this cell as taken for later
                                                ' items.
                                                .Value = rss(0).Fields("vch010").Value
                                                With .AddComment
                                                    ' The comment text is the row's key from int002 or
                                                    ' int001, as picked by intCT.
                                                    .Text(CStr(rss(0).Fields("int" & VB6.Format(intCT + 1, "000")).Value))
                                                    .Visible = False
                                                End With
                                                ' int005 takes the same key, so the row is no longer
                                                ' null and the second pass of a later run skips it
                                                ' unless its first pass clears it again.
                                                rss(0).Fields("int005").Value = rss(0).Fields("int" & VB6.Format(intCT + 1, "000")).Value


                                                ' Only when tin020 is zero are the cell's font and
                                                ' box read back into the row.
                                                If rss(0).Fields("tin020").Value = 0 Then
                                                    With .Font
                                                        If Not IsDBNull(.Bold) Then
                                                            sin020 = .Bold
                                                        Else
                                                            sin020 = My.Settings.S100F_Font_Control.Bold
                                                        End If
                                                        If Not IsDBNull(.Italic) Then
                                                            sin021 = .Italic
                                                        Else
                                                            sin021 = My.Settings.S100F_Font_Control.Italic
                                                        End If
                                                        If Not IsDBNull(.Name) Then
                                                            sin022 = .Name
                                                        Else
                                                            sin022 = My.Settings.S100F_Font_Control.Name
                                                        End If
                                                        If Not IsDBNull(.Size) Then
                                                            sin023 = .Size
                                                        Else
                                                            sin023 = My.Settings.S100F_Font_Control.Size
                                                        End If
                                                    End With

                                                    Call Font_Set(frm, _
                                                                  sin020, _
                                                                  sin021, _
                                                                  sin022, _
                                                                  sin023)
                                                    '/// 2004.10.29
                                                    rss(0).Fields("sin020").Value = sin020
                                                    ' The font values are stored in the row after
                                                    ' Font_Set has been given them.
                                                    rss(0).Fields("sin021").Value = sin021
                                                    rss(0).Fields("vch022").Value = sin022
                                                    rss(0).Fields("sin023").Value = sin023
                                                    ' Excel reports Left, Top, Width and Height in
                                                    ' points; each is scaled by 4/3, and 2 is added to
                                                    ' left and top only. Left 48 stores 48 × 4/3 + 2 =
                                                    ' 66, and Width 64 stores 64 × 4/3.
                                                    rss(0).Fields("int020").Value = .Left * (4 / 3) + 2
                                                    rss(0).Fields("int021").Value = .Top * (4 / 3) + 2
                                                    rss(0).Fields("int022").Value = .Width * (4 / 3)
                                                    rss(0).Fields("int023").Value = .Height * (4 / 3)
                                                    '///
                                                End If
                                            End With
                                        End If

                                        ' sin010 is rewritten with the sheet actually used, so an
                                        ' out-of-range number becomes 1.
                                        rss(0).Fields("sin010").Value = ExcelWSht.Index

                                        ' A failed save cancels the edit and returns False; the
                                        ' Finally closes the recordset, then the outer Finally
                                        ' closes the book unsaved.
                                        If rs.Update(rss(0)) = False Then
                                            Call Log(4, rs.Exception, EventLogEntryType.Warning)
                                            strException = rs.Exception
                                            rs.CancelUpdate(rss(0))
                                            T100Upd = False
                                            Exit Function
                                        End If
                                    End If

                                    rss(0).MoveNext()
                                Loop

                            End If

                        Catch ex As Exception
                            Call Log(4, ex.Message, EventLogEntryType.Error)
                            strException = ex.Message
                            T100Upd = False
                            Exit Function
                        Finally
                            Call rs.Close(rss(0))
                        End Try

                    Else
                        Call Log(5, rs.Exception, EventLogEntryType.Warning)
                        strException = rs.Exception
                        T100Upd = False
                        Exit Function
                    End If
                    Call PBar(4, 0, "")  '*** 2004.06.09

                    ' Sheets are made visible and selected from last to first, so the loop ends on
                    ' sheet 1 with A1 active, and the book is saved in that state.
                    For lngInc = ExcelBook.WorkSheets.Count - 1 To 0 Step -1
                        ExcelBook.Sheets(lngInc + 1).Visible = True

                        ExcelBook.Sheets(lngInc + 1).Select(True)
                        ExcelBook.Sheets(lngInc + 1).Range("A1").Select()
                    Next lngInc

                    ExcelBook.Save()


                End If


                ' Reached only when no step above returned early.
                ExcelBook.Application.DisplayAlerts = flg

            Catch ex As Exception
                Call Log(6, ex.Message, EventLogEntryType.Error)
                strException = ex.Message
                T100Upd = False
                Exit Function
            Finally
                ' Runs on success and on each early return inside this Try: the book is closed
                ' without saving, then the workbooks collection and the application, each passed
                ' to MRComObject even when closing fails.
                If Not ExcelBook Is Nothing Then
                    Try
                        ExcelBook.Close(False)
                    Catch ex As Exception
                        Call Log(7, ex.Message, EventLogEntryType.Error)
                    Finally
                        Call MRComObject(ExcelBook)
                    End Try
                End If

                If Not ExcelBooks Is Nothing Then
                    Try
                        ExcelBooks.Close()
                    Catch ex As Exception
                        Call Log(8, ex.Message, EventLogEntryType.Error)
                    Finally
                        Call MRComObject(ExcelBooks)
                    End Try
                End If

                If Not ExcelApp Is Nothing Then
                    Try
                        ExcelApp.Quit()
                    Catch ex As Exception
                        Call Log(9, ex.Message, EventLogEntryType.Error)
                    Finally
                        Call MRComObject(ExcelApp)
                    End Try
                End If
            End Try '///040519

            ' Only J000F and O000F store the updated file back; E000F ends here.
            Select Case frm.Name
                Case "E000F"

                Case Else
                    Select Case frm.Name
                        Case "J000F"
                            ' J000F keeps its template row in t_0011, filtered like its items by
                            ' tool, user and lngMID.
                            strSQL = SQL_SELECT_FROM("t_0011") _
                                & " WHERE tin000 = " & CStr(frm.intTool + 30) _
                                & " AND int000 = " & CStr(frm.lngUID) _
                                & " AND int001 = " & CStr(frm.lngMID)
                        Case "O000F"
                            ' O000F keeps its template row in t_1011, filtered by tool and user
                            ' only.
                            strSQL = SQL_SELECT_FROM("t_1011") _
                                & " WHERE tin000 = " & CStr(frm.intTool + 30) _
                                & " AND int000 = " & CStr(frm.lngUID)
                    End Select

                    If rs.Open(My.Settings.ADODB_ConnectionClass, rss(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                        Try
                            ' An empty result stores nothing and still counts as success.
                            If rss(1).BOF = False And rss(1).EOF = False Then
                                objStream = New ADODB.Stream
                                objStream.Type = ADODB.StreamTypeEnum.adTypeBinary
                                objStream.Open()
                                ' The file is read only now, after the Finally above has closed
                                ' Excel, so the bytes are the version saved by ExcelBook.Save.
                                objStream.LoadFromFile(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile)

                                ' Only the current row, the first one returned, receives the
                                ' bytes.
                                rss(1).Fields("ima010").Value = objStream.Read
                                objStream.Close()
                                objStream = Nothing

                                If rs.Update(rss(1)) = False Then
                                    Call Log(10, rs.Exception, EventLogEntryType.Warning)
                                    strException = rs.Exception
                                    rs.CancelUpdate(rss(1))
                                    T100Upd = False
                                    Exit Function
                                End If
                            End If

                        Catch ex As Exception
                            Call Log(11, ex.Message, EventLogEntryType.Error)
                            strException = ex.Message
                            T100Upd = False
                            Exit Function
                        Finally
                            Call rs.Close(rss(1))
                        End Try
                    Else
                        Call Log(12, rs.Exception, EventLogEntryType.Warning)
                        strException = rs.Exception
                        T100Upd = False
                        Exit Function
                    End If
            End Select

        Catch ex As Exception
            Call Log(13, ex.Message, EventLogEntryType.Error)
            strException = ex.Message
            T100Upd = False
            Exit Function
        Finally
            ' These run on every exit, including early returns from inside the Try.
            Call PBar(4, 0, "")
            Call PBar(1, 0, "")
        End Try

        T100Upd = True
    End Function
End Module
