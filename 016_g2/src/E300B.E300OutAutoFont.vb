' Resizes text in an Excel cell so its row fits a target height, and folds pending "New" amounts
' in a DataTable into matching "Old" rows. Both functions report failure the same way: they log
' the exception message, copy it into strException and return False. E300OutAutoFont returns its
' results through its ByRef arguments: the final font size and row height. E300OutUpd changes
' AutoTable in place.
Imports g2.GlobE
Imports g2.GlobB

Partial Module E300B
    Public Function E300OutAutoFont(ByRef Q000F As Q000F, ByRef frm As Object, ByRef wSheetExcel As Object, ByRef wRangeExcel As Object, ByRef sinSet As Single,
                           ByRef sinWhe As Single, ByRef sinFntHei As Single, ByRef intFntSiz As Short, ByRef lngFontCol As Integer,
                           ByRef lngFontRow As Integer, ByRef strException As String) As Boolean
        Try
            ' Each pass lowers the font by one, autofits the row and rereads its height into
            ' sinSet. For example, a size of 10 becomes 9, then 8, then the loop exits at 8.
            While (sinSet + sinWhe) >= sinFntHei
                If intFntSiz > 8 Then
                    intFntSiz = intFntSiz - 1
                    ' The cell gets intFntSiz plus the margin setting, while intFntSiz itself
                    ' keeps the unadjusted size.
                    wSheetExcel.Cells(lngFontRow, lngFontCol).Font.Size = intFntSiz + My.Settings.S100F_Print_Margin_line
                    wSheetExcel.Rows(lngFontRow).AutoFit()   '指定行の行高をセルの内容に合わせて変更する
                    sinSet = wSheetExcel.Rows(lngFontRow).RowHeight
                Else
                    ' Any starting size of 8 or less comes back as exactly 8.
                    intFntSiz = 8
                    Exit While
                End If
            End While

        Catch ex As Exception
            Log(1, ex.Message, EventLogEntryType.Error)
            strException = ex.Message
            Return False
        End Try
        Return True
    End Function
    Public Function E300OutUpd(ByRef AutoTable As DataTable, ByRef strException As String) As Boolean
        Dim drDat As DataRow
        Dim ay(6) As Object
        Dim lngDat0 As Integer
        Dim lngDat1 As Integer
        Try
            For Each dr As DataRowView In AutoTable.DefaultView
                If dr.Row("strTx1") = "New" Then
                    lngDat0 = dr.Row("lngDat")
                    ay(0) = dr.Row("lngMID")
                    ay(1) = dr.Row("bytKub")
                    ay(2) = dr.Row("lngTbl")
                    ay(3) = dr.Row("lngRec")
                    ay(4) = dr.Row("lngFie")
                    ay(5) = dr.Row("strTx0")
                    ay(6) = "Old"
                    ' Find with seven values needs AutoTable's primary key to be these seven
                    ' columns in this order, ending with strTx1.
                    drDat = AutoTable.Rows.Find(ay)
                    If drDat Is Nothing Then
                        lngDat1 = 0
                    Else
                        lngDat1 = drDat.Item("lngDat")
                    End If
                    ' For example, New 5 and Old 12 give Old 17. If there is no Old row, a new Old
                    ' row is added holding 5.
                    lngDat1 = lngDat1 + lngDat0
                    lngDat0 = 0
                    If drDat Is Nothing Then
                        Dim drNew As DataRow = AutoTable.NewRow()
                        drNew.Item("lngMID") = dr.Row("lngMID")
                        drNew.Item("bytKub") = dr.Row("bytKub")
                        drNew.Item("lngTbl") = dr.Row("lngTbl")
                        drNew.Item("lngRec") = dr.Row("lngRec")
                        drNew.Item("lngFie") = dr.Row("lngFie")
                        drNew.Item("strTx0") = dr.Row("strTx0")
                        drNew.Item("strTx1") = "Old"
                        drNew.Item("lngDat") = lngDat1
                        AutoTable.Rows.Add(drNew)
                    Else
                        drDat.BeginEdit()
                        drDat.Item("lngDat") = lngDat1
                        drDat.EndEdit()
                    End If
                    ' Zeroing the New row keeps a later call from adding the same amount again.
                    dr.BeginEdit()
                    dr.Row.Item("lngDat") = lngDat0
                    dr.EndEdit()
                End If
            Next

        Catch ex As Exception
            Log(1, ex.Message, EventLogEntryType.Error)
            strException = ex.Message
            Return False
        End Try
        Return True
    End Function

End Module
