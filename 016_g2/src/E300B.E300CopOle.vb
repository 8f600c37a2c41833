' Copies one stored row within a table whose name comes from the grid's table number. The source
' row is keyed by the form's tool number plus 20, and the copy is keyed by the tool number plus
' the configured work ID. After OLE_Set succeeds, the function reads the grid column parameters
' for the given index. It then opens the whole table for editing and a read-only filtered view of
' the source, and duplicates the first matching row. Each failure is logged with its own code and
' returns False; a false OLE_Set or no matching row returns True with nothing copied.
Option Strict Off
Option Explicit On

Imports FSO = Scripting
Imports VB = Microsoft.VisualBasic

Imports System
Imports System.Data
Imports System.Diagnostics
Imports Microsoft.VisualBasic.Compatibility

Imports g2.ADODB_Processing
Imports ADODB

Partial Module E300B

    Public Function E300CopOle(ByRef frm As Object, ByRef intInd As Short, ByRef lng002 As Integer) As Boolean

        Dim rst As New ADODB_Processing.Recordset()
        Dim rsts(5) As ADODB.Recordset
        Dim qry As ADODB.Field
        Dim GCP As GridColumn_Parameter
        Dim rec As String

        If OLE_Set(frm.frm, intInd, frm) Then

            Call frm.Frm.GridArray_Get(intInd, 0, GCP)

            ' Rounds the table number down to a multiple of ten and adds 5: lngTbl 1234 gives
            ' 1235, so the table is t_1235.
            rec = SQL_SELECT_FROM("t_" & VB6.Format((GCP.lngTbl \ 10) * 10 + 5, "0000"))

            ' This unfiltered, updatable recordset is the target for AddNew and stays open until
            ' the outer Finally closes it.
            If rst.Open(My.Settings.ADODB_ConnectionClass, rsts(4), rec, CursorType:=CursorTypeEnum.adOpenDynamic, LockType:=LockTypeEnum.adLockOptimistic) Then
                Try
                    rec = SQL_SELECT_FROM("t_" & VB6.Format((GCP.lngTbl \ 10) * 10 + 5, "0000")) _
                        & " WHERE tin000 = " & frm.intTool + 20 & " AND int000 = " & frm.lngUID _
                        & " AND tin001 = " & GCP.bytKub & " AND int001 = " & GCP.lngRec _
                        & " AND int002 = " & lng002.ToString

                    If rst.Open(My.Settings.ADODB_ConnectionClass, rsts(5), rec, CursorType:=CursorTypeEnum.adOpenForwardOnly, LockType:=LockTypeEnum.adLockReadOnly) Then
                        Try
                            ' When no row matches, nothing is added and the function still returns
                            ' True.
                            If Not rsts(5).BOF And Not rsts(5).EOF Then
                                If rst.AddNew(rsts(4)) Then
                                    ' Source and target are the same table, so every field name
                                    ' resolves; only the current, first matched row is copied.
                                    For Each qry In rsts(5).Fields
                                        rsts(4).Fields(qry.Name).Value = rsts(5).Fields(qry.Name).Value
                                    Next qry
                                    ' Replaces the copied tin000 so the new row is keyed to the
                                    ' work ID rather than the +20 source key.
                                    rsts(4).Fields("tin000").Value = frm.intTool + My.Settings.Work_ID
                                    If rst.Update(rsts(4)) Then
                                    Else
                                        Log(1, rst.Exception, EventLogEntryType.Warning)
                                        ' Discards the pending new row so rsts(4) is not closed
                                        ' while still being edited.
                                        rst.CancelUpdate(rsts(4))
                                        Return False
                                    End If
                                Else
                                    Log(2, rst.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                            End If
                        Catch ex As Exception
                            Log(3, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            rst.Close(rsts(5))
                        End Try
                    Else
                        Log(4, rst.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                Catch ex As Exception
                    Log(5, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    rst.Close(rsts(4))
                End Try
            Else
                Log(6, rst.Exception, EventLogEntryType.Warning)
                Return False
            End If
        End If
        Return True

    End Function

End Module
