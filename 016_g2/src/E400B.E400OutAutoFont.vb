' Shrinks a spreadsheet cell's font until its row fits a height limit, and folds the lngDat value
' of each "New" row of a table into the matching "Old" row. The two functions share no state. Each
' logs any exception, copies its message into strException and returns False, so callers must
' check the result.
Partial Module E400B
    Public Function E400OutAutoFont(ByRef Q000F As Q000F _
                                , ByRef frm As Object _
                                , ByRef wSheetExcel As Object _
                                , ByRef wRangeExcel As Object _
                                , ByRef sinSet As Single _
                                , ByRef sinWhe As Single _
                                , ByRef sinFntHei As Single _
                                , ByRef intFntSiz As Short _
                                , ByRef lngFontCol As Integer _
                                , ByRef lngFontRow As Integer _
                                , ByRef strException As String) As Boolean
        Try
            'データ文字が収まらない場合、フォントサイズを小さくする
            While sinSet + sinWhe >= sinFntHei
                If intFntSiz > 8 Then
                    ' Excel2010の場合デフォルト11ポイントが収まらなかったため
                    intFntSiz -= 1
                    ' The cell gets the configured margin added to intFntSiz, but the caller gets
                    ' back the size without the margin through ByRef.
                    wSheetExcel.Cells(lngFontRow, lngFontCol).Font.Size = intFntSiz + My.Settings.S100F_Print_Margin_line
                    wSheetExcel.Rows(lngFontRow).AutoFit()
                    ' Reading the autofitted height back into sinSet is what lets the loop end.
                    ' The caller also sees the final height.
                    sinSet = wSheetExcel.Rows(lngFontRow).RowHeight
                Else
                    ' Eight is the floor. A size that started below 8 is raised to 8 without
                    ' touching the cell, and the loop stops even if the text still does not fit.
                    intFntSiz = 8
                    Exit While
                End If
            End While
        Catch ex As Exception
            Call GlobB.Log(1, ex.Message, EventLogEntryType.Error)
            strException = ex.Message
            Return False
        End Try
        Return True
    End Function
    Public Function E400OutUpd(ByRef AutoTable As DataTable, ByRef strException As String) As Boolean
        ' The seven values follow the table's primary key column order, so Rows.Find needs a
        ' primary key of exactly these columns.
        Dim key(6) As Object
        Dim dr As DataRow
        Dim rowV As DataRowView
        Dim sinnSet As Integer
        Dim sinnWhe As Integer
        Try
            For Each rowV In AutoTable.DefaultView
                If rowV.Row("strTx1") = "New" Then
                    sinnSet = rowV.Row("lngDat")
                    key(0) = rowV.Row("lngMID")
                    key(1) = rowV.Row("bytKub")
                    key(2) = rowV.Row("lngTbl")
                    key(3) = rowV.Row("lngRec")
                    key(4) = rowV.Row("lngFie")
                    key(5) = rowV.Row("strTx0")
                    key(6) = "Old"
                    dr = AutoTable.Rows.Find(key)
                    If dr Is Nothing Then
                        sinnWhe = 0
                    Else
                        sinnWhe = dr("lngDat")
                    End If
                    ' The New amount is added to any Old amount. For example, Old 3 plus New 5
                    ' stores 8. With no Old row, a new Old row holding 5 is created.
                    sinnWhe += sinnSet
                    sinnSet = 0
                    If dr Is Nothing Then
                        Dim drw As DataRow = AutoTable.NewRow
                        drw("lngMID") = rowV.Row("lngMID")
                        drw("bytKub") = rowV.Row("bytKub")
                        drw("lngTbl") = rowV.Row("lngTbl")
                        drw("lngRec") = rowV.Row("lngRec")
                        drw("lngFie") = rowV.Row("lngFie")
                        drw("strTx0") = rowV.Row("strTx0")
                        drw("strTx1") = "Old"
                        drw("lngDat") = sinnWhe
                        AutoTable.Rows.Add(drw)
                    Else
                        dr.BeginEdit()
                        dr("lngDat") = sinnWhe
                        dr.EndEdit()
                    End If
                    rowV.BeginEdit()
                    ' Zeroing the New row stops its amount from being added again on a later call.
                    rowV.Row("lngDat") = sinnSet
                    rowV.EndEdit()
                End If
            Next
        Catch ex As Exception
            Call GlobB.Log(1, ex.Message, EventLogEntryType.Error)
            strException = ex.Message
            Return False
        End Try
        Return True
    End Function
End Module
