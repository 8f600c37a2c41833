' Provides in-memory lookup, add, delete and copy helpers over the T254, T280, T282 and T231
' tables of a DataSet_User, plus a save for T282. The finders run a LINQ query over one typed
' table, return True only when something matched, and pass results out through a ByRef parameter.
' The delete helpers only change row states in the dataset, so nothing reaches the database until
' a table adapter Update runs, as T282_Update does for T282. Option Compare Text makes every
' string =, < and Strings.Left comparison in these queries case-insensitive and culture-aware, so
' "ab" and "AB" count as equal keys. Errors are rethrown as ApplicationException carrying only the
' original message, except in Copy_T282_L000, which returns False instead.
Option Compare Text

Imports System.ComponentModel.DataAnnotations
Imports FenleTra
Imports FenleTra.WebCom
Imports FenleTra.DocSty

Partial Public Class DataManager_User
    Inherits DataManager_Base

    ''' <summary>
    ''' Returns the first T254 row whose design number and count ID both equal the arguments; when
    ''' nothing matches, dr_T254 keeps whatever the caller passed in, so callers must test the
    ''' Boolean and not the row.
    ''' </summary>
    Public Function GetRow_T254_L000_A000(ByVal ds_User As DataSet_User, ByRef dr_T254 As DataSet_User.T254Row,
                                          ByVal L000 As Integer, ByVal A000 As String) As Boolean
        Try
            If ds_User.T254 Is Nothing Then Return False
            Dim lst_T254 = (From row In ds_User.T254
                            Where row.L000_設計書No = L000 AndAlso
                                row.A000_単価表カウントID = A000
                            )
            ' The query is deferred, so Count and FirstOrDefault each run it again over the table;
            ' the row returned is the first match in table order.
            If lst_T254.Count > 0 Then
                dr_T254 = lst_T254.FirstOrDefault
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Only ex.Message is carried over, so callers lose the original exception type and
            ' stack trace.
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The date bounds are asymmetric: a row qualifies only if its start month is strictly before
    ''' D000 and its end month is on or after D001. A row whose start equals D000 is therefore
    ''' excluded, while one whose end equals D001 is included.
    ''' </summary>
    Public Function GetRow_T254_L000_A004_AND_UNDER_D000_AND_ORVER_D001(ByVal ds_User As DataSet_User, ByRef dr_T254 As DataSet_User.T254Row,
                                                                        ByVal L000 As Integer, ByVal A004 As String, ByVal D000 As DateTime, ByVal D001 As DateTime) As Boolean
        Try
            If ds_User.T254 Is Nothing Then Return False
            Dim lst_T254 = (From row In ds_User.T254
                            Where row.L000_設計書No = L000 AndAlso
                                row.A004_単価表標準ID = A004 AndAlso
                                row.D000_運用開始年月 < D000 AndAlso
                                row.D001_有効終了年月 >= D001
                            )
            If lst_T254.Count > 0 Then
                dr_T254 = lst_T254.FirstOrDefault
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' This is the mirror filter: start on or after D000, end strictly before D001, and a standard
    ''' ID that sorts below A004 as text. Because A004 is compared as a string, a row ID "B10"
    ''' passes for A004 = "B9", since "1" sorts before "9".
    ''' </summary>
    Public Function GetRow_T254_L000_D000_ORVER_D001_UNDER_A004(ByVal ds_User As DataSet_User,
                                                                ByRef dr_T254 As DataSet_User.T254Row,
                                                                ByVal L000 As Integer, ByVal D000 As DateTime, ByVal D001 As DateTime,
                                                                ByVal A004 As String) As Boolean
        Try
            If ds_User.T254 Is Nothing Then Return False

            Dim lst_T254 = (From row In ds_User.T254
                            Where row.L000_設計書No = L000 AndAlso
                                row.D000_運用開始年月 >= D000 AndAlso
                                row.D001_有効終了年月 < D001 AndAlso
                                row.A004_単価表標準ID < A004
                            )
            If lst_T254.Count > 0 Then
                dr_T254 = lst_T254.FirstOrDefault
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Rows.Add attaches a detached row in the Added state; it throws if the row already belongs to
    ''' a table or breaks a constraint the table defines, and that error surfaces as
    ''' ApplicationException.
    ''' </summary>
    Public Function Add_T280(ByVal ds_User As DataSet_User, ByVal dr_T280 As DataSet_User.T280Row) As Boolean
        Try
            ds_User.T280.Rows.Add(dr_T280)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Deletes the half-open range ORVER_L000 &lt;= design number &lt; UNDER_L000. For example,
    ''' ORVER_L000 = 100 and UNDER_L000 = 200 hits 100 through 199. When ORVER_L000 &gt;=
    ''' UNDER_L000, nothing matches and the result is False.
    ''' </summary>
    Public Function Delete_T280_UNDER_L000_AND_ORVER_L000(ByVal ds_User As DataSet_User, ByVal UNDER_L000 As Integer, ByVal ORVER_L000 As Integer) As Boolean
        Try
            If ds_User.T280 Is Nothing Then Return False
            ' ToArray takes a snapshot first. Delete removes Added rows from the table outright,
            ' which would break an enumeration still running over it.
            Dim rows As DataSet_User.T280Row() = (From row In ds_User.T280
                                         Where row.L000_設計書No < UNDER_L000 AndAlso
                                               row.L000_設計書No >= ORVER_L000
                                         ).ToArray
            If rows.Count > 0 Then
                For i As Integer = 0 To rows.Count - 1
                    If rows(i) IsNot Nothing Then
                        ' Delete removes an Added row at once; an unchanged or modified row is
                        ' only marked Deleted and is removed by a later adapter Update.
                        rows(i).Delete()
                    End If
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' All five keys must match exactly. The two DateTime fields are compared with full equality,
    ''' so a differing time part prevents a match.
    ''' </summary>
    Public Function Delete_T280_L000_D000_D001_A000_L003(ByVal ds_User As DataSet_User,
                                                          ByVal L000 As Integer, ByVal D000 As DateTime, ByVal D001 As DateTime,
                                                          ByVal A000 As String, ByVal L003 As Integer) As Boolean
        Try
            If ds_User.T280 Is Nothing Then Return False
            Dim rows As DataSet_User.T280Row() = (From row In ds_User.T280
                                         Where row.L000_設計書No = L000 AndAlso
                                                row.A000_帳票パターンカウントID = A000 AndAlso
                                                row.D000_運用開始年月 = D000 AndAlso
                                                row.D001_有効終了年月 = D001 AndAlso
                                                row.L003_行No = L003
                                         ).ToArray
            If rows.Count > 0 Then
                For i As Integer = 0 To rows.Count - 1
                    If rows(i) IsNot Nothing Then
                        rows(i).Delete()
                    End If
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Attaches a prepared T282 row under the same rules as Add_T280; no key values are set here.
    ''' </summary>
    Public Function Add_T282(ByVal ds_User As DataSet_User, ByVal dr_T282 As DataSet_User.T282Row) As Boolean
        Try
            ds_User.T282.Rows.Add(dr_T282)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Takes I000 as Short, while the overload further down takes it as Integer. Both compare
    ''' against the same column, and neither skips rows already marked Deleted.
    ''' </summary>
    Public Function Delete_T282_L000_A000_I000_A001_L001(ByVal ds_User As DataSet_User, ByVal L000 As Integer, ByVal A000 As String, ByVal I000 As Short, ByVal A001 As String, ByVal L001 As Integer) As Boolean
        Try
            If ds_User.T282 Is Nothing Then Return False
            Dim rows As DataSet_User.T282Row() = (From row In ds_User.T282
                                         Where row.L000_設計書No = L000 AndAlso
                                               row.A000_出力帳票カウントID = A000 AndAlso
                                               row.I000_ID枝番_0_印刷_1_テキスト書出し = I000 AndAlso
                                               row.A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出し = A001 AndAlso
                                               row.L001_インデックス = L001
                                         ).ToArray
            If rows.Count > 0 Then
                For i As Integer = 0 To rows.Count - 1
                    If rows(i) IsNot Nothing Then
                        rows(i).Delete()
                    End If
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Prefix match on the pattern count ID: Strings.Left cuts each stored ID to the length of
    ''' LEFT_A000 before comparing. For example, LEFT_A000 = "AB" matches "ab01" and "AB" but not
    ''' "A". A Nothing LEFT_A000 fails on .Length and becomes an ApplicationException.
    ''' </summary>
    Public Function GetList_T280_LEFT_A000_L003(ByVal ds_User As DataSet_User, ByRef lstT280 As List(Of DataSet_User.T280Row),
                                                ByVal LEFT_A000 As String, ByVal L003 As Integer) As Boolean
        Try
            If ds_User.T280 Is Nothing Then Return False
            Dim rows = (From row In ds_User.T280
                        Where Strings.Left(row.A000_帳票パターンカウントID, LEFT_A000.Length) = LEFT_A000 AndAlso
                            row.L003_行No = L003
                        )
            If rows.Count > 0 Then
                For Each row In rows
                    ' Matches are appended, so lstT280 must already be a list, and anything it
                    ' held before is kept.
                    If row IsNot Nothing Then lstT280.Add(row)
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Both bounds are exclusive here, unlike the delete ranges. For example, L000_OVER = 100 and
    ''' L000_UNDER = 200 returns 101 through 199.
    ''' </summary>
    Public Function GetList_T280_L000_OVER_L000_UNDER(ByVal ds_User As DataSet_User, ByRef lstT280 As List(Of DataSet_User.T280Row),
                                                      ByVal L000_OVER As Integer, ByVal L000_UNDER As Integer) As Boolean
        Try
            If ds_User.T280 Is Nothing Then Return False
            Dim rows = (From row In ds_User.T280
                        Where row.L000_設計書No > L000_OVER AndAlso
                              row.L000_設計書No < L000_UNDER
                        ).ToList
            ' The caller's list is replaced rather than appended to, and it receives an empty list
            ' even when the result is False.
            lstT280 = rows
            If rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Uses the same exclusive range and list-replacing behaviour as the T280 version, applied to
    ''' T282.
    ''' </summary>
    Public Function GetList_T282_L000_OVER_L000_UNDER(ByVal ds_User As DataSet_User, ByRef lstT282 As List(Of DataSet_User.T282Row),
                                                      ByVal L000_OVER As Integer, ByVal L000_UNDER As Integer) As Boolean
        Try
            If ds_User.T282 Is Nothing Then Return False
            Dim rows = (From row In ds_User.T282
                        Where row.L000_設計書No > L000_OVER AndAlso
                              row.L000_設計書No < L000_UNDER
                        ).ToList
            lstT282 = rows
            If rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The typed add attaches the row in the Added state; ByRef is never used to hand a different
    ''' row back.
    ''' </summary>
    Public Function AddRow_T231(ByVal ds_User As DataSet_User, ByRef dr_T231 As DataSet_User.T231Row) As Boolean
        Try
            ds_User.T231.AddT231Row(dr_T231)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Marks or removes every T231 row for one design number, using the same snapshot-then-Delete
    ''' pattern as the T280 deletes.
    ''' </summary>
    Public Function Delete_T231_L000(ByVal ds_User As DataSet_User, ByVal L000 As Integer) As Boolean
        Try
            If ds_User.T231 Is Nothing Then Return False
            Dim rows = (From row In ds_User.T231
                        Where row.L000_設計書No = L000
                        Select row).ToArray
            If rows.Count > 0 Then
                For i As Integer = 0 To rows.Count - 1
                    If rows(i) IsNot Nothing Then
                        rows(i).Delete()
                    End If
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Each matching row is wrapped in a new Row_T231 and appended to the caller's list, which must
    ''' already exist.
    ''' </summary>
    Public Function Get_T231_L000(ByVal ds_User As DataSet_User, ByRef lstT231 As List(Of Row_T231), ByVal L000 As Integer) As Boolean
        Try
            If ds_User.T231 Is Nothing Then Return False
            Dim rows = (From row In ds_User.T231
                        Where row.L000_設計書No = L000)
            If rows.Count > 0 Then
                For Each row In rows
                    Dim dr = New Row_T231(row)
                    If dr IsNot Nothing Then lstT231.Add(dr)
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Wraps only the first row matching design and estimate number; dr_T231 is untouched when the
    ''' result is False.
    ''' </summary>
    Public Function Get_T231_L000_L001(ByVal ds_User As DataSet_User, ByRef dr_T231 As Row_T231, ByVal L000 As Integer, ByVal L001 As Integer) As Boolean
        Try
            If ds_User.T231 Is Nothing Then Return False
            Dim rows = (From row In ds_User.T231
                        Where row.L000_設計書No = L000 AndAlso
                              row.L001_積算No = L001)
            If rows.Count > 0 Then
                dr_T231 = New Row_T231(rows.FirstOrDefault)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Runs the same query as Get_T231_L000_L001 but hands back the typed row itself, so changes
    ''' made through it land directly in ds_User.T231.
    ''' </summary>
    Public Function GetRow_T231_L000_L001(ByVal ds_User As DataSet_User,
                                          ByRef dr_T231 As DataSet_User.T231Row,
                                          ByVal L000 As Integer, ByVal L001 As Integer) As Boolean
        Try
            If ds_User.T231 Is Nothing Then Return False
            Dim rows = (From row In ds_User.T231
                        Where row.L000_設計書No = L000 AndAlso
                              row.L001_積算No = L001)
            If rows.Count > 0 Then
                dr_T231 = rows.FirstOrDefault
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Appends every T231 row whose design number is at or above L000, with no upper limit.
    ''' </summary>
    Public Function GetList_T231_AND_OVER_L000(ByVal ds_User As DataSet_User, ByRef lstT231 As List(Of DataSet_User.T231Row), ByVal L000 As Integer) As Boolean
        Try
            If ds_User.T231 Is Nothing Then Return False
            Dim rows = (From row In ds_User.T231
                        Where row.L000_設計書No >= L000)
            If rows.Count > 0 Then
                For Each row In rows
                    If row IsNot Nothing Then lstT231.Add(row)
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Persists all pending T282 changes, including the Added rows from AddNew and Copy and the
    ''' Deleted marks from the T282 deletes. A new adapter is created per call, and the shared
    ''' connection string is applied before Update.
    ''' </summary>
    Public Function T282_Update(ByVal ds_User As DataSet_User) As Boolean

        Try
            Dim ta As New DataSet_UserTableAdapters.T282TableAdapter()
            ta.Connection.ConnectionString = _strConnectionString
            ' Update issues an insert, update or delete command per changed row according to its
            ' RowState; rows sent successfully are accepted, so a second call sends nothing for
            ' them.
            ta.Update(ds_User.T282)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Parameter order is I000 before A001 despite the method name. Columns not set here keep their
    ''' column default or DBNull.
    ''' </summary>
    Public Function AddNew_T282_L000_A000_A001_I000_L001(ByVal ds_User As DataSet_User, ByVal L000 As Integer, ByVal A000 As String,
                                                         ByVal I000 As Integer, ByVal A001 As String, ByVal L001 As Integer) As Boolean
        Try
            If ds_User.T282 Is Nothing Then Return False
            ' NewRow returns an untyped DataRow, so each value is written by column name and
            ' checked against the column type when assigned.
            Dim row = ds_User.T282.NewRow

            row(ds_User.T282.L000_設計書NoColumn.ColumnName) = L000
            row(ds_User.T282.A000_出力帳票カウントIDColumn.ColumnName) = A000
            row(ds_User.T282.A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出しColumn.ColumnName) = A001
            row(ds_User.T282.I000_ID枝番_0_印刷_1_テキスト書出しColumn.ColumnName) = I000
            row(ds_User.T282.L001_インデックスColumn.ColumnName) = L001

            ds_User.T282.Rows.Add(row)

            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The order matters. T282_Fill runs first, then every live row of the target design is
    ''' deleted, so the copy replaces the target rather than merging into it. When FromL000 equals
    ''' ToL000, the delete step also hits the source rows; the RowState filter then skips them, and
    ''' the design ends up with no T282 rows.
    ''' </summary>
    Public Function Copy_T282_L000(ByVal ds_User As DataSet_User, ByVal FromL000 As Integer, ByVal ToL000 As Integer) As Boolean
        Try
            T282_Fill(ds_User)
            Delete_T282_L000(ds_User, ToL000)
            Dim query = (From row In ds_User.T282
                         Where row.RowState <> DataRowState.Deleted AndAlso
                               row.L000_設計書No = FromL000
                         Select row).ToList
            If query.Count > 0 Then
                For Each rowFrom In query
                    ' Only the five key columns and the four template columns are copied; any
                    ' other column of the new row takes its default.
                    Dim rowTo = ds_User.T282.NewRow
                    rowTo(ds_User.T282.L000_設計書NoColumn.ColumnName) = ToL000
                    rowTo(ds_User.T282.A000_出力帳票カウントIDColumn.ColumnName) = rowFrom.A000_出力帳票カウントID
                    rowTo(ds_User.T282.A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出しColumn.ColumnName) = rowFrom.A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出し
                    rowTo(ds_User.T282.I000_ID枝番_0_印刷_1_テキスト書出しColumn.ColumnName) = rowFrom.I000_ID枝番_0_印刷_1_テキスト書出し
                    rowTo(ds_User.T282.L001_インデックスColumn.ColumnName) = rowFrom.L001_インデックス
                    ' Template values are copied only when present, leaving the target column
                    ' DBNull otherwise instead of raising on a null read.
                    If rowFrom.IsE010_テンプレート１Null = False Then
                        rowTo(ds_User.T282.E010_テンプレート１Column.ColumnName) = rowFrom.E010_テンプレート１
                    End If
                    If rowFrom.IsE011_テンプレート２Null = False Then
                        rowTo(ds_User.T282.E011_テンプレート２Column.ColumnName) = rowFrom.E011_テンプレート２
                    End If
                    If rowFrom.IsE012_テンプレート３Null = False Then
                        rowTo(ds_User.T282.E012_テンプレート３Column.ColumnName) = rowFrom.E012_テンプレート３
                    End If
                    If rowFrom.IsE013_テンプレート４Null = False Then
                        rowTo(ds_User.T282.E013_テンプレート４Column.ColumnName) = rowFrom.E013_テンプレート４
                    End If
                    ds_User.T282.Rows.Add(rowTo)
                Next
            End If
            ' The copy exists only in the dataset until T282_Update runs. True is returned even
            ' when the source had no rows.
            Return True
        Catch ex As Exception
            ' Any failure returns False without undoing earlier steps, so target rows already
            ' deleted or copied rows already added stay in the dataset.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Already-deleted rows are filtered out, so a repeat call on the same design returns False
    ''' instead of failing on them.
    ''' </summary>
    Public Function Delete_T282_L000(ByVal ds_User As DataSet_User, ByVal L000 As Integer) As Boolean
        Try
            If ds_User.T282 Is Nothing Then Return False
            Dim rows = (From row In ds_User.T282
                        Where row.RowState <> DataRowState.Deleted AndAlso row.L000_設計書No = L000).ToArray
            If rows.Count > 0 Then
                For i As Integer = 0 To rows.Count - 1
                    If rows(i) IsNot Nothing Then
                        rows(i).Delete()
                    End If
                Next
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Uses the same half-open range as the T280 range delete, ORVER_L000 &lt;= design number &lt;
    ''' UNDER_L000, but skips rows already marked Deleted.
    ''' </summary>
    Public Function Delete_T282_UNDER_L000_AND_ORVER_L000(ByVal ds_User As DataSet_User, ByVal UNDER_L000 As Integer, ByVal ORVER_L000 As Integer) As Boolean
        Try
            If ds_User.T282 Is Nothing Then Return False
            Dim rows = (From row In ds_User.T282
                        Where row.RowState <> DataRowState.Deleted AndAlso row.L000_設計書No < UNDER_L000 AndAlso
                                               row.L000_設計書No >= ORVER_L000).ToArray
            If rows.Count > 0 Then
                For i As Integer = 0 To rows.Count - 1
                    If rows(i) IsNot Nothing Then
                        rows(i).Delete()
                    End If
                Next
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Uses the same five-key filter as the Short overload above, with I000 as Integer; again the
    ''' parameter order is I000 then A001, whatever the name suggests.
    ''' </summary>
    Public Function Delete_T282_L000_A000_A001_I000_L001(ByVal ds_User As DataSet_User, ByVal L000 As Integer, ByVal A000 As String,
                                                         ByVal I000 As Integer, ByVal A001 As String, ByVal L001 As Integer) As Boolean
        Try
            If ds_User.T282 Is Nothing Then Return False
            Dim rows = (From row In ds_User.T282
                        Where row.L000_設計書No = L000 AndAlso
                              row.A000_出力帳票カウントID = A000 AndAlso
                              row.I000_ID枝番_0_印刷_1_テキスト書出し = I000 AndAlso
                              row.A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出し = A001 AndAlso
                              row.L001_インデックス = L001).ToArray
            If rows.Count > 0 Then
                For i As Integer = 0 To rows.Count - 1
                    If rows(i) IsNot Nothing Then
                        rows(i).Delete()
                    End If
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

End Class
