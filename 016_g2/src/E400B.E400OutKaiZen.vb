Partial Module E400B
    ''' <summary>
    ''' 階層形式（全部）: the rows of every level of the hierarchy, written as E400OutHyo writes the
    ''' table form, which already walks the levels (lngRec + n * 1000) of the grid.
    ''' </summary>
    Public Function E400OutKaiZen(ByRef Q000F As Q000F, ByRef frm As Object, ByRef wSheetExcel As Object, ByRef wRangeExcel As Object,
                                  ByRef AfterTable As DataTable, ByRef AutoTable As DataTable, ByRef TempTable As DataTable,
                                  ByRef intMode As Short, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngFie As Integer,
                                  ByRef lngCol As Integer, ByRef lngRow As Integer, ByRef intPch As Short, ByRef intKch As Short, ByRef intOutMode As Short,
                                  ByRef intPou As Short, ByRef intKou As Short, ByRef lngDelNew As Integer, ByRef lngCou As Integer, ByRef lngMinCou As Integer,
                                  ByRef strException As String) As Boolean
        ' All arguments are passed ByRef. Any change E400OutHyo makes to positions, counters,
        ' intPch or strException reaches the caller, and its Boolean result is returned unchanged.
        Return E400OutHyo(Q000F, frm, wSheetExcel, wRangeExcel, AfterTable, AutoTable, TempTable, intMode, bytKub, lngTbl, lngRec, lngFie,
                          lngCol, lngRow, intPch, intKch, intOutMode, intPou, intKou, lngDelNew, lngCou, lngMinCou, strException)
    End Function

    ''' <summary>
    ''' 階層形式（範囲）: as E400OutKaiZen, for the levels up to intKpr only (intKpr 0 = all).
    ''' </summary>
    Public Function E400OutKaiHan(ByRef Q000F As Q000F, ByRef frm As Object, ByRef wSheetExcel As Object, ByRef wRangeExcel As Object,
                                  ByRef AfterTable As DataTable, ByRef AutoTable As DataTable, ByRef TempTable As DataTable,
                                  ByRef intMode As Short, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngFie As Integer,
                                  ByRef lngCol As Integer, ByRef lngRow As Integer, ByRef intPch As Short, ByRef intKch As Short, ByRef intOutMode As Short,
                                  ByRef intPou As Short, ByRef intKou As Short, ByRef intKpr As Short, ByRef lngDelNew As Integer, ByRef lngCou As Integer, ByRef lngMinCou As Integer,
                                  ByRef strException As String) As Boolean
        ' The level is the thousands part of lngRec below 100000. For example, lngRec 123456 gives
        ' 23456 Mod, then 23 after \ 1000. With intKpr 5 that level is skipped. A skipped level
        ' returns True, so the caller treats it as success, and none of the ByRef arguments
        ' change.
        If intKpr > 0 And (lngRec Mod 100000) \ 1000 > intKpr Then Return True
        ' intKpr is used only for the check above and is not passed on. Levels within range are
        ' written exactly as E400OutKaiZen writes them.
        Return E400OutHyo(Q000F, frm, wSheetExcel, wRangeExcel, AfterTable, AutoTable, TempTable, intMode, bytKub, lngTbl, lngRec, lngFie,
                          lngCol, lngRow, intPch, intKch, intOutMode, intPou, intKou, lngDelNew, lngCou, lngMinCou, strException)
    End Function
End Module
