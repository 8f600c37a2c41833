' Walks a chain of master tables one level at a time, recursing from level intInd up to intMax and
' passing each finished key combination to Master_Set_Zen. Each level takes its table number, kind
' and record from Masfrm's grid column definition. It selects rows whose int002 equals the key
' chosen one level up. The shared lngMasKey and lngKai arrays carry state between levels, and
' intSet decides how many rows a level visits.
Imports ADODB
Imports g2.ModuA
Imports g2.GlobB
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports g2.ADODB_Processing
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Access.Dao
Imports System.Diagnostics.EventLog
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.Office.Interop.Excel
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports TextBox = System.Windows.Forms.TextBox
Partial Module ModuB

    Public Sub Master_Set_Sub(ByRef frm As Object, ByRef frmWork As Object, ByRef intSet As Short, ByRef intGetInd As Short, ByRef intGetCol As Short, ByRef strSet As String, ByRef Masfrm As Object, ByRef bytMasKub() As Byte, ByRef lngMasTbl() As Integer, ByRef lngMasRec() As Integer, ByRef lngMasKey() As Integer, ByRef intAdd As Short, ByRef intIma As Short, ByRef intMin As Short, ByRef intMax As Short, ByRef lngKai() As Integer, ByRef intInd As Short)
        Dim rsS As New ADODB_Processing.Recordset
        Dim intI As Short
        Dim strSQL As String
        Dim ArrCursor(0) As ADODB.Recordset
        Dim GridCol As New GridColumn_Parameter

        ' A level whose definition has no positive table number is skipped, so neither deeper
        ' levels nor Master_Set_Zen run.
        Masfrm.GridArray_Get(intInd, 0, GridCol)
        If GridCol.lngTbl > 0 Then
            bytMasKub(intInd) = GridCol.bytKub
            lngMasTbl(intInd) = GridCol.lngTbl
            lngMasRec(intInd) = GridCol.lngRec
            ' The parent key is read from lngMasKey(intInd - 1), so callers must fill that index
            ' first; table 12 gives the name t_0012.
            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngMasTbl(intInd), "0000")) _
                    & " WHERE tin000 = " & bytMasKub(intInd) _
                    & " AND int000 = " & lngMasRec(intInd) _
                    & " AND int002 = " & lngMasKey(intInd - 1) _
                    & " ORDER BY int001"
            If rsS.Open(My.Settings.ADODB_ConnectionClass, ArrCursor(0), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
                Try
                    If rsS.MoveFirst(ArrCursor(0)) Then
                        Do While ArrCursor(0).EOF = False
                            ' This key stays set while deeper levels run, so they filter on it.
                            lngMasKey(intInd) = ArrCursor(0).Fields("int001").Value
                            If intInd < intMax Then
                                Master_Set_Sub(frm, frmWork, intSet, intGetInd, intGetCol, strSet, Masfrm, bytMasKub, lngMasTbl, lngMasRec, lngMasKey, intAdd, intIma, intMin, intMax, lngKai, intInd + 1)
                            Else
                                ' Reached only once intInd has reached intMax, so normally this
                                ' clears nothing.
                                For intI = intInd + 1 To intMax
                                    lngMasKey(intI) = 0
                                Next intI
                                Master_Set_Zen(frm, frmWork, intSet, intGetInd, intGetCol, strSet, Masfrm, bytMasKub, lngMasTbl, lngMasRec, lngMasKey, intAdd, intIma, intMin, intMax, lngKai)
                            End If
                            ' intSet 0 stops after one row and 3 visits all. 2 and 200 with intAdd
                            ' 0 stop once lngKai(0) differs from the first positive value saved in
                            ' lngKai(1). Any other value stops after one row unless intAdd is
                            ' nonzero.
                            Select Case intSet
                                Case 0
                                    Exit Do
                                Case 2, 200    '「追加」のとき
                                    If intAdd = 0 AndAlso lngKai(0) > 0 Then
                                        If lngKai(1) = 0 Then
                                            lngKai(1) = lngKai(0)
                                        ElseIf lngKai(1) <> lngKai(0) Then
                                            Exit Do
                                        End If
                                    End If
                                Case 3
                                Case Else
                                    If intAdd = 0 Then Exit Do
                            End Select
                            ArrCursor(0).MoveNext()
                        Loop    'テーブルの読込が無くなるまで
                    Else
                        ' With no matching rows, this and all deeper keys are zeroed and
                        ' Master_Set_Zen still runs once.
                        For intI = intInd To intMax
                            lngMasKey(intI) = 0
                        Next
                        Master_Set_Zen(frm, frmWork, intSet, intGetInd, intGetCol, strSet, Masfrm, bytMasKub, lngMasTbl, lngMasRec, lngMasKey, intAdd, intIma, intMin, intMax, lngKai)
                    End If
                Catch ex As Exception
                    Log(1, ex.Message, EventLogEntryType.Error)
                Finally
                    ' Closes the cursor on normal end, early exit or exception.
                    rsS.Close(ArrCursor(0))
                End Try
            Else
                Log(2, rsS.Exception, EventLogEntryType.Warning)
            End If
        End If
    End Sub

End Module
