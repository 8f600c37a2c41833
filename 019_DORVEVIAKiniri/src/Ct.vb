Imports DalvoNor.Model

' The record access of the legacy ct program (modules GlobB and ModAB of namespace Ct), with only
' what Kiniri_ViewModel calls: TblFind opens a numbered recordset on a user master table and the
' GlobB members read and move through it. Table 14 is T214 (base prices) and 54 is T254
' (unit-price tables) of the user database.
Namespace Global.Ct

    Public Module GlobB
        Friend Class Recordset
            Public Rows As List(Of System.Data.DataRow)
            Public Position As Integer
        End Class
        Friend ReadOnly Recordsets As New Dictionary(Of Integer, Recordset)

        ''' <summary>
        ''' A field of the current record by its code ("A011" reads A011_名称); "" for a null field or
        ''' past the last record.
        ''' </summary>
        Public Function Recordset_Field_Value(intRecordset As Integer, strField As String, blnDebug As Boolean) As Object
            Dim rs = Recordsets(intRecordset)
            If rs.Position >= rs.Rows.Count Then Return ""
            Dim row = rs.Rows(rs.Position)
            Dim col = Column(row, strField)
            Return If(row.IsNull(col), "", row(col))
        End Function

        ''' <summary>The column named by a field code: the column of that name, or "code_...".</summary>
        Friend Function Column(row As System.Data.DataRow, strField As String) As System.Data.DataColumn
            For Each c As System.Data.DataColumn In row.Table.Columns
                If c.ColumnName = strField OrElse c.ColumnName.StartsWith(strField & "_") Then Return c
            Next
            Throw New ArgumentException(row.Table.TableName & "に" & strField & "はありません。")
        End Function

        Public Sub MoveNext_Recordset(intRecordset As Integer)
            Recordsets(intRecordset).Position += 1
        End Sub

        ''' <summary>True once the recordset has moved past its last record.</summary>
        Public Function Recordset_NoMatch(intRecordset As Integer, blnDebug As Boolean) As Boolean
            Dim rs = Recordsets(intRecordset)
            Return rs.Position >= rs.Rows.Count
        End Function
    End Module

    Public Module ModAB
        ''' <summary>
        ''' Opens the records of table intTable (14: T214, 54: T254) with design-document number
        ''' L000, by index 11 (A004, the standard ID, equal to strKey) or 22 (A000, the count ID,
        ''' whose first line is strKey, in use on the dates D000/D001 when they are given), in table
        ''' order. Returns the recordset number (intRecordset, or a new one for -1), or -1 when no
        ''' record matches.
        ''' </summary>
        Public Function TblFind(intTable As Integer, intRecordset As Integer, intIndex As Integer, intKeyCount As Integer,
                                L000 As Integer, L001 As Integer, strKey As String, D000 As Date, D001 As Date, blnDebug As Boolean) As Integer
            Dim gv = TryCast(Application.Current.Properties("variable"), Global_Variable)
            Dim dm As New DataManager_User(gv.CS_User)
            Dim ds As New DataSet_User
            Dim tbl As System.Data.DataTable
            Select Case intTable
                Case 14
                    If intIndex = 11 Then dm.T214_FillBy_L000_A004(ds, L000, strKey) Else dm.T214_FillBy_L000_A000_LIKE(ds, L000, strKey & "%")
                    tbl = ds.T214
                Case 54
                    If intIndex = 11 Then dm.T254_FillBy_L000_A004(ds, L000, strKey) Else dm.T254_FillBy_L000_A000_LIKE(ds, L000, strKey & "%")
                    tbl = ds.T254
                Case Else
                    Return -1
            End Select
            Dim rows As New List(Of System.Data.DataRow)
            For Each r As System.Data.DataRow In tbl.Rows
                If intIndex <> 11 Then
                    If Split(CStr(r(GlobB.Column(r, "A000"))), vbCr)(0) <> strKey Then Continue For
                    Dim c000 = GlobB.Column(r, "D000"), c001 = GlobB.Column(r, "D001")
                    If D000 <> Nothing AndAlso Not r.IsNull(c000) AndAlso CDate(r(c000)) > D000 Then Continue For
                    If D001 <> Nothing AndAlso Not r.IsNull(c001) AndAlso CDate(r(c001)) < D001 Then Continue For
                End If
                rows.Add(r)
            Next
            If rows.Count = 0 Then Return -1
            If intRecordset < 0 Then intRecordset = If(GlobB.Recordsets.Count = 0, 1, GlobB.Recordsets.Keys.Max + 1)
            GlobB.Recordsets(intRecordset) = New GlobB.Recordset With {.Rows = rows}
            Return intRecordset
        End Function
    End Module

End Namespace
