Partial Module ModuB

    ''' <summary>
    ''' 単項目: field lngPos of master row lngMat (t_lngTbl, tin000 bytKub, int000 lngRec) goes into
    ''' the item that asked for it. rEnd counts the rows already taken in this run: a grid target
    ''' gets them on successive rows, a memo (intSet 3) one line each.
    ''' </summary>
    Public Sub Master_Set_Tan(ByRef frm As Object, ByRef frmWork As Object, ByRef intSet As Short, ByRef intGetInd As Short, ByRef intGetCol As Short,
                              ByRef frmMst As Object, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngPos As Integer,
                              ByRef lngMat As Integer, ByRef rEnd As Short)
        Dim vntDat As Object = DBNull.Value
        Dim dat010 As Date

        If Master_Set_Zen_Set(vntDat, dat010, intSet, bytKub, lngTbl, lngRec, lngMat, 0, lngPos) Then
            Master_Set_Put(frm, frmWork, intSet, intGetInd, intGetCol, vntDat, rEnd)
        End If
    End Sub

    ''' <summary>
    ''' 全項目: the master path chosen in the grids intMin to intMax of Masfrm (keys lngKey, 0 or -1
    ''' for a grid without a row) goes into the item: for each level, the master field with the
    ''' item's own field number, summed for numbers and joined for text as Master_Set_Zen_Set
    ''' collects them. intIma receives the last level used and lngKai(0) its key.
    ''' </summary>
    Public Sub Master_Set_Zen(ByRef frm As Object, ByRef frmWork As Object, ByRef intSet As Short, ByRef intGetInd As Short, ByRef intGetCol As Short,
                              ByRef strSet As String, ByRef Masfrm As Object, ByRef bytKub() As Byte, ByRef lngTbl() As Integer, ByRef lngRec() As Integer,
                              ByRef lngKey() As Integer, ByRef intAdd As Short, ByRef intIma As Short, ByRef intMin As Short, ByRef intMax As Short, ByRef lngKai() As Integer)
        Dim vntDat As Object = DBNull.Value
        Dim dat010 As Date
        Dim lngFie As Integer = Master_Set_Fie(frm, intSet, intGetInd, intGetCol)

        For i As Integer = intMin To intMax
            If i > UBound(lngKey) OrElse lngKey(i) <= 0 OrElse lngTbl(i) <= 0 Then Continue For
            If Not Master_Set_Zen_Set(vntDat, dat010, intSet, bytKub(i), lngTbl(i), lngRec(i), lngKey(i), 0, lngFie) Then Exit Sub
            intIma = CShort(i)
            lngKai(0) = lngKey(i)
        Next
        If Not IsDBNull(vntDat) Then Master_Set_Put(frm, frmWork, intSet, intGetInd, intGetCol, vntDat, intAdd)
    End Sub

    ''' <summary>
    ''' Field number of the item: a control of frm (intSet 0, 3) or a grid column.
    ''' </summary>
    Private Function Master_Set_Fie(ByVal frm As Object, ByVal intSet As Short, ByVal intGetInd As Short, ByVal intGetCol As Short) As Integer
        Dim ctl As Control_Parameter
        Dim grd As GridColumn_Parameter

        Select Case intSet
            Case 0, 3
                frm.ControlArray_Get(intGetInd, ctl)
                Return ctl.lngFie
            Case Else
                frm.GridArray_Get(intGetInd, Math.Max(intGetCol, 0S), grd)
                Return grd.lngFie
        End Select
    End Function

    ''' <summary>
    ''' Writes a master value into the item: a control of frm (stored through Change), or the cell
    ''' intGetCol of the asking grid, rEnd rows below its active row; rEnd then counts one more.
    ''' </summary>
    Private Sub Master_Set_Put(ByVal frm As Object, ByVal frmWork As Object, ByVal intSet As Short, ByVal intGetInd As Short, ByVal intGetCol As Short, ByVal vntDat As Object, ByRef rEnd As Short)
        Dim ctl As Control_Parameter
        Dim sp As Object

        Try
            Select Case intSet
                Case 0, 3
                    frm.ControlArray_Get(intGetInd, ctl)
                    frm.TabControl2.TabPages(ctl.intTab).Controls(ctl.strCon & intGetInd).Text = CStr(vntDat)
                    Change(frm, intGetInd, vntDat)
                Case -1, -2
                    sp = frm.Controls.Find("_TDBGrid_" & intGetInd, True)(0)
                    sp.ActiveSheet.SetValue(sp.ActiveSheet.ActiveRowIndex + rEnd, intGetCol, vntDat)
                Case Else
                    sp = If(intGetInd Mod 2 = 1 AndAlso frmWork.Controls.Find("FpSpread2", True).Length > 0, frmWork.Controls.Find("FpSpread2", True)(0), frmWork.Controls.Find("FpSpread1", True)(0))
                    sp.ActiveSheet.SetValue(sp.ActiveSheet.ActiveRowIndex + rEnd, intGetCol, vntDat)
            End Select
            rEnd += 1S
        Catch ex As Exception
            Log(1, ex.Message, EventLogEntryType.Error)
        End Try
    End Sub
End Module
