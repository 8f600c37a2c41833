' Looks up, adds, copies and deletes rows of the T130, T131, T146 and T182 tables inside a
' DataSet_Hyoujyun held in memory, and writes T184 to the database. Only T184_Update touches the
' database; every other method only changes or reads the DataSet. Copy_T146_リンクレコード and
' Insert_T146_リンクレコード each build a detached row and hand it to AddRow_T146, which numbers it after
' the highest L001 of the same L000 and copies that row's date columns. Each method returns a
' Boolean for found/added or not, and rethrows any error as an ApplicationException. Because
' Option Strict is Off, String arguments can be compared with numeric columns through implicit
' conversion.
Option Explicit On
Option Strict Off

Imports DalvoNor.ModelUtil
Imports FenleTra.Common.ModelUtil
Imports FenleTra.WPF.Utils

Partial Public Class DataManager_Hyoujyun
    Inherits DataManager_Base

    ''' <summary>
    ''' T182からデータを削除する
    ''' </summary>
    ''' <param name="ds_Hyoujyun"></param>
    ''' <param name="L000"></param>
    ''' <param name="A000"></param>
    ''' <param name="I000"></param>
    ''' <param name="A001"></param>
    ''' <param name="L001"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Delete_T182_L000_A000_A001_I000_L001(ByVal ds_Hyoujyun As DataSet_Hyoujyun, _
                                                         ByVal L000 As Integer, _
                                                         ByVal A000 As String, _
                                                         ByVal I000 As Short, _
                                                         ByVal A001 As String, _
                                                         ByVal L001 As Integer) As Boolean

        Try

            If ds_Hyoujyun.T182 Is Nothing Then
                Return False
            End If
            ' The L000 argument takes no part in the match; rows are selected by A000, I000, A001
            ' and L001 only.
            Dim rows As EnumerableRowCollection(Of DataSet_Hyoujyun.T182Row) = _
                            From row In ds_Hyoujyun.T182 _
                            Where row.A000_出力帳票カウントID = A000 _
                            AndAlso row.I000_ID枝番_0_印刷_1_テキスト書出し = I000 _
                            AndAlso row.A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出し = A001 _
                            AndAlso row.L001_インデックス = L001
            ' Count and rows(I) both re-run the query over the table. The result is True when at
            ' least one row matched and was marked, and False when none matched.
            If rows.Count > 0 Then
                For I As Integer = 0 To rows.Count - 1
                    If Not rows(I) Is Nothing Then
                        ' Delete only marks the row Deleted, or drops it at once if it was still
                        ' Added, so the database changes only when an adapter Update runs later.
                        rows(I).Delete()
                    End If
                Next
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ' Errors are rethrown as ApplicationException carrying only the original message, so
            ' callers see neither the inner exception type nor its stack trace.
            Throw New ApplicationException(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' T184を更新する
    ''' </summary>
    ''' <param name="ds_Hyoujyun"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function T184_Update(ByVal ds_Hyoujyun As DataSet_Hyoujyun) As Boolean
        Try
            ' A new table adapter is created on each call and pointed at this manager's connection
            ' string before it is used.
            Dim da_T184 As New DataSet_HyoujyunTableAdapters.T184TableAdapter
            da_T184.Connection.ConnectionString = Me._strConnectionString
            ' Update sends one INSERT, UPDATE or DELETE for each changed T184 row, based on its
            ' row state. A failure throws, so this method never returns False.
            da_T184.Update(ds_Hyoujyun.T184)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' T146に行データを追加するメソッド。
    ''' </summary>
    ''' <param name="ds_Hyoujyun"></param>
    ''' <param name="dr_T146"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function AddRow_T146(ByVal ds_Hyoujyun As DataSet_Hyoujyun, _
                                ByRef dr_T146 As DataSet_Hyoujyun.T146Row) As Boolean
        Try
            ' The caller must have set L000 on the incoming row, because the numbering below
            ' depends on it.
            Dim L000 As Integer = dr_T146.L000_設計書No

            Dim rows As EnumerableRowCollection(Of DataSet_Hyoujyun.T146Row) = _
                                From row In ds_Hyoujyun.T146 _
                                Where row.L000_設計書No = L000

            ' The existing row with the highest L001 under the same L000 is the source for both
            ' the new count number and the date columns.
            Dim dr_getT146 As DataSet_Hyoujyun.T146Row = (From row In rows _
                                                            Order By row.L001_カウントNo Descending).FirstOrDefault
            ' When no row with this L000 exists yet, nothing is added and False is returned. A
            ' first row for a new L000 therefore cannot come in through this method or through the
            ' Copy and Insert methods that call it.
            If dr_getT146 Is Nothing Then Return False
            ' For example, if existing rows for this L000 have L001 values 3 and 7, the new row
            ' gets 8.
            dr_T146.L001_カウントNo = dr_getT146.L001_カウントNo + 1
            ' D000 and D001 are taken from that highest-numbered row and overwrite whatever the
            ' caller put in them.
            dr_T146.D000_運用開始年月 = dr_getT146.D000_運用開始年月
            dr_T146.D001_有効終了年月 = dr_getT146.D001_有効終了年月

            ' The row must be detached and created by this table's NewT146Row, because adding a
            ' row that already belongs to a table throws.
            ds_Hyoujyun.T146.AddT146Row(dr_T146)

            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' T146のリンクレコードを複写するメソッド。
    ''' </summary>
    ''' <param name="ds_Hyoujyun"></param>
    ''' <param name="dataType"></param>
    ''' <param name="sourceID"></param>
    ''' <param name="pasteID"></param>
    ''' <param name="sourceKaisouID"></param>
    ''' <param name="pasteKaosouID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Copy_T146_リンクレコード(ByVal ds_Hyoujyun As DataSet_Hyoujyun, _
                                             ByVal dataType As Integer, ByVal sourceID As String, _
                                             ByVal pasteID As String, ByVal sourceKaisouID As String, _
                                             ByVal pasteKaosouID As String) As Boolean
        Try
            ' Only the first match in table order is copied. sourceKaisouID is a String compared
            ' with L002, which works through the implicit conversion Option Strict Off allows.
            Dim rows As EnumerableRowCollection(Of DataSet_Hyoujyun.T146Row) = _
             From row In ds_Hyoujyun.T146 _
             Where row.L000_設計書No = dataType _
             AndAlso row.A010_内訳表ID = sourceID _
                AndAlso row.L002_親No = sourceKaisouID
            Dim dr_T146 As DataSet_Hyoujyun.T146Row = rows.FirstOrDefault
            If dr_T146 Is Nothing Then Return False

            ' A fresh detached row is needed so that AddRow_T146 can attach it. The source row
            ' itself is left unchanged.
            Dim drnew_T146 As DataSet_Hyoujyun.T146Row = ds_Hyoujyun.T146.NewT146Row

            ' Every column is copied by index, key columns included. Only A010 and L003 are then
            ' replaced here, and AddRow_T146 later sets L001, D000 and D001; every other column
            ' keeps the source row's value.
            For I As Integer = 0 To ds_Hyoujyun.T146.Columns.Count - 1
                drnew_T146.Item(I) = dr_T146.Item(I)
            Next
            drnew_T146.A010_内訳表ID = pasteID
            ' The row number is worked out among rows of the same L000 that sit under the
            ' destination parent pasteKaosouID.
            Dim row_Sort As EnumerableRowCollection(Of DataSet_Hyoujyun.T146Row) = _
             From row In ds_Hyoujyun.T146 _
             Where row.L000_設計書No = dataType _
             AndAlso row.L002_親No = pasteKaosouID

            Dim dr_Sort As DataSet_Hyoujyun.T146Row = (From row In row_Sort _
                                                      Order By row.L003_行 Descending).FirstOrDefault
            ' With no rows under that parent the copy becomes row 1. If rows 2 and 5 exist there,
            ' it becomes row 6.
            If dr_Sort Is Nothing Then
                drnew_T146.L003_行 = 1
            Else
                drnew_T146.L003_行 = dr_Sort.L003_行 + 1
            End If

            '---------------------------------------------
            'AddRow_T146を呼び出してT146行を追加
            '----------------------------------------------
            Return Me.AddRow_T146(ds_Hyoujyun, drnew_T146)

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    '''  新規にT146行を挿入するメソッド
    ''' </summary>
    ''' <param name="dsHyoujyun"></param>
    ''' <param name="dataType"></param>
    ''' <param name="明細区分"></param>
    ''' <param name="insertID"></param>
    ''' <param name="insertKaisou_ParentID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Insert_T146_リンクレコード(ByVal dsHyoujyun As DataSet_Hyoujyun, _
                                                ByVal dataType As Integer, ByVal 明細区分 As String, _
                                               ByVal insertID As String, ByVal insertKaisou_ParentID As String) As Boolean

        Try
            Dim dr_T146 As DataSet_Hyoujyun.T146Row = Nothing
            dr_T146 = dsHyoujyun.T146.NewT146Row
            With dr_T146
                ' The new row starts empty, and only the columns set in this block are filled
                ' before AddRow_T146 numbers it.
                .L000_設計書No = dataType
                ' L004 is fixed at 1 and A007 at "0" for every row created here, whatever the
                ' caller passes.
                .L004_0階層1明細 = 1
                .A006_区分 = 明細区分
                .A007_標準ユーザー = "0"
                .A010_内訳表ID = insertID
                ' CInt throws on a non-numeric parent ID, and that surfaces as an
                ' ApplicationException.
                .L002_親No = CInt(insertKaisou_ParentID)
                ' Unlike the copy method, this search filters only on the parent number, so rows
                ' of every L000 under that parent count toward the next L003.
                Dim row_Sort As EnumerableRowCollection(Of DataSet_Hyoujyun.T146Row) = _
                 From row In dsHyoujyun.T146 _
                 Where row.L002_親No = insertKaisou_ParentID

                Dim dr_Sort As DataSet_Hyoujyun.T146Row = (From row In row_Sort _
                                                          Order By row.L003_行 Descending).FirstOrDefault
                ' No row under the parent gives L003 = 1. Otherwise the highest L003 there plus
                ' one is used; for example, a highest of 4 gives 5.
                If dr_Sort Is Nothing Then
                    .L003_行 = 1
                Else
                    .L003_行 = dr_Sort.L003_行 + 1
                End If

                '---------------------------------------------
                'AddRow_T146を呼び出してT146行を追加
                '----------------------------------------------
                Return Me.AddRow_T146(dsHyoujyun, dr_T146)
            End With
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 設計書№・内訳表IDをキーとしてT146から行データを取得するメソッド
    ''' </summary>
    ''' <param name="ds_Hyoujyun"></param>
    ''' <param name="dr_T146"></param>
    ''' <param name="L000"></param>
    ''' <param name="A010"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetRow_T146_L000_A010(ByVal ds_Hyoujyun As DataSet_Hyoujyun, _
                                          ByRef dr_T146 As DataSet_Hyoujyun.T146Row, _
                                          ByVal L000 As Integer, ByVal A010 As String) As Boolean
        Try
            If ds_Hyoujyun.T146 Is Nothing Then Return False
            Dim rows As EnumerableRowCollection(Of DataSet_Hyoujyun.T146Row) = _
                                From row In ds_Hyoujyun.T146 _
                                Where row.L000_設計書No = L000 _
                                AndAlso row.A010_内訳表ID = A010
            ' On False the ByRef row is left as the caller passed it. On True it holds the first
            ' matching row in table order.
            If rows.Count > 0 Then
                dr_T146 = rows.FirstOrDefault
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' T146からデータを削除する
    ''' </summary>
    ''' <param name="ds_Hyoujyun"></param>
    ''' <param name="L000"></param>
    ''' <param name="L004"></param>
    ''' <param name="A007"></param>
    ''' <param name="A010"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Delete_T146_L000_L004_A007_A010(ByVal ds_Hyoujyun As DataSet_Hyoujyun, _
                                                    ByVal L000 As Integer, _
                                                    ByVal L004 As Integer, _
                                                    ByVal A007 As String, _
                                                    ByVal A010 As String) As Boolean

        Try

            If ds_Hyoujyun.T146 Is Nothing Then
                Return False
            End If
            Dim rows As EnumerableRowCollection(Of DataSet_Hyoujyun.T146Row) = _
                            From row In ds_Hyoujyun.T146 _
                            Where row.L000_設計書No = L000 _
                            AndAlso row.L004_0階層1明細 = L004 _
                            AndAlso row.A007_標準ユーザー = A007 _
                            AndAlso row.A010_内訳表ID = A010
            ' Every matching row is marked Deleted. The method returns True even when no row
            ' matched, so unlike the other delete methods its result does not tell whether
            ' anything was removed.
            For I As Integer = 0 To rows.Count - 1
                Dim dr_T146 As DataSet_Hyoujyun.T146Row = rows(I)
                If Not dr_T146 Is Nothing Then
                    dr_T146.Delete()
                End If
            Next
            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' T130に行データを追加するメソッド。
    ''' </summary>
    ''' <param name="ds_Hyoujyun"></param>
    ''' <param name="dr_T130"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function AddRow_T130(ByVal ds_Hyoujyun As DataSet_Hyoujyun, _
                                ByRef dr_T130 As DataSet_Hyoujyun.T130Row) As Boolean
        Try
            ' The row is attached as given. Unlike AddRow_T146, no numbering or column copying
            ' happens here.
            ds_Hyoujyun.T130.AddT130Row(dr_T130)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' T130を複写するメソッド
    ''' </summary>
    ''' <param name="ds_Hyoujyun"></param>
    ''' <param name="sourceID"></param>
    ''' <param name="pasteID"></param>
    ''' <param name="pasteName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Copy_T130(ByVal ds_Hyoujyun As DataSet_Hyoujyun, _
                              ByVal sourceID As String, _
                              ByVal pasteID As String, ByVal pasteName As String) As Boolean
        Try
            ' sourceID is a String compared with the numeric L000 through implicit conversion, so
            ' a non-numeric value makes the comparison throw.
            Dim rows As EnumerableRowCollection(Of DataSet_Hyoujyun.T130Row) = _
                                From row In ds_Hyoujyun.T130 _
                                 Where row.L000_設計書No = sourceID
            Dim dr_T130 As DataSet_Hyoujyun.T130Row = rows.FirstOrDefault
            ' Nothing is copied and False is returned when no row has the source L000.
            If dr_T130 Is Nothing Then Return False
            Dim drnew_T130 As DataSet_Hyoujyun.T130Row = ds_Hyoujyun.T130.NewT130Row
            ' All columns are copied by index into a detached row, and then only L000 and,
            ' optionally, A008 are replaced.
            For I As Integer = 0 To ds_Hyoujyun.T130.Columns.Count - 1
                drnew_T130.Item(I) = dr_T130.Item(I)
            Next
            ' pasteID must convert to an Integer. If a row with the same L000 already exists, the
            ' later add may be rejected by the table's constraints, and that also surfaces as an
            ' ApplicationException.
            drnew_T130.L000_設計書No = CInt(pasteID)
            ' A Nothing or empty pasteName keeps the copied A008 value unchanged.
            If Not String.IsNullOrEmpty(pasteName) Then
                drnew_T130.A008_初期値名称 = pasteName
            End If

            '---------------------------------------
            'AddRow_T130を呼び出して、行を追加する
            '---------------------------------------
            Return Me.AddRow_T130(ds_Hyoujyun, drnew_T130)
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' T131を複写する。
    ''' </summary>
    ''' <param name="ds_Hyoujyun"></param>
    ''' <param name="sourceID"></param>
    ''' <param name="pasteID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Copy_T131(ByVal ds_Hyoujyun As DataSet_Hyoujyun, _
                              ByVal sourceID As String, _
                              ByVal pasteID As String) As Boolean
        Try
            Dim rows As EnumerableRowCollection(Of DataSet_Hyoujyun.T131Row) = _
                                From row In ds_Hyoujyun.T131 _
                                 Where row.L000_設計書No = sourceID
            ' Only the first T131 row for the source L000 is copied, even if several match.
            Dim dr_T131 As DataSet_Hyoujyun.T131Row = rows.FirstOrDefault
            If dr_T131 Is Nothing Then Return False
            Dim drnew_T131 As DataSet_Hyoujyun.T131Row = ds_Hyoujyun.T131.NewT131Row
            For I As Integer = 0 To ds_Hyoujyun.T131.Columns.Count - 1
                drnew_T131.Item(I) = dr_T131.Item(I)
            Next
            ' The copy gets the new L000 and is passed to AddRow_T131, whose result becomes this
            ' method's result.
            drnew_T131.L000_設計書No = CInt(pasteID)

            '---------------------------------------
            'AddRow_T131を呼び出して、行を追加する
            '---------------------------------------
            Return Me.AddRow_T131(ds_Hyoujyun, drnew_T131)

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' T130からデータを削除する
    ''' </summary>
    ''' <param name="ds_Hyoujyun"></param>
    ''' <param name="L000"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Delete_T130_L000(ByVal ds_Hyoujyun As DataSet_Hyoujyun, _
                                     ByVal L000 As Integer) As Boolean

        Try

            If ds_Hyoujyun.T130 Is Nothing Then
                Return False
            End If
            Dim rows As EnumerableRowCollection(Of DataSet_Hyoujyun.T130Row) = _
                            From row In ds_Hyoujyun.T130 _
                            Where row.L000_設計書No = L000
            ' Returns True after marking every row for L000 as Deleted, or False when none
            ' matched.
            If rows.Count > 0 Then
                For I As Integer = 0 To rows.Count - 1
                    If Not rows(I) Is Nothing Then
                        rows(I).Delete()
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
    ''' 設計書Noをキーに、対応するT130行を取得してリストに設定する。
    ''' </summary>
    ''' <param name="ds_Hyoujyun"></param>
    ''' <param name="lstT130"></param>
    ''' <param name="L000"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Get_T130_and_over_L000(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByRef lstT130 As List(Of Row_T130), ByVal L000 As Integer) As Boolean
        Try
            If ds_Hyoujyun.T130 Is Nothing Then Return False
            ' The match is inclusive and open-ended: every row with L000 greater than or equal to
            ' the argument is taken, not only an exact match.
            Dim row_Datas As EnumerableRowCollection(Of DataSet_Hyoujyun.T130Row) = _
                    From row In ds_Hyoujyun.T130 _
                    Where row.L000_設計書No >= L000

            ' Matches are appended to the caller's list without clearing it, so the list must
            ' already exist. When nothing matches, the list is untouched and False is returned.
            If row_Datas.Count > 0 Then
                For Each dr_Data As DataSet_Hyoujyun.T130Row In row_Datas
                    ' Each DataRow is wrapped in a new Row_T130 before it is added, so the list
                    ' holds wrappers rather than the DataSet rows.
                    Dim row As Row_T130 = New Row_T130(dr_Data)
                    If row IsNot Nothing Then
                        lstT130.Add(row)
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
    ''' 設計書Noをキーに、対応するT130行を取得する。
    ''' </summary>
    ''' <param name="ds_Hyoujyun"></param>
    ''' <param name="dr_T130"></param>
    ''' <param name="L000"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetRow_T130_L000(ByVal ds_Hyoujyun As DataSet_Hyoujyun, _
                                     ByRef dr_T130 As DataSet_Hyoujyun.T130Row, _
                                     ByVal L000 As Integer) As Boolean
        Try
            If ds_Hyoujyun.T130 Is Nothing Then Return False
            Dim rows As EnumerableRowCollection(Of DataSet_Hyoujyun.T130Row) = _
                                From row In ds_Hyoujyun.T130 _
                                Where row.L000_設計書No = L000
            ' On False the ByRef row keeps the caller's value. On True it is the first row in
            ' table order with exactly this L000.
            If rows.Count > 0 Then
                dr_T130 = rows.FirstOrDefault
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 設計書Noをキーに、対応するT130行を取得する。
    ''' </summary>
    ''' <param name="ds_Hyoujyun"></param>
    ''' <param name="dr_T130"></param>
    ''' <param name="L000"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetRow_T130_AND_OVER_L000_LAST(ByVal ds_Hyoujyun As DataSet_Hyoujyun, _
                                     ByRef dr_T130 As DataSet_Hyoujyun.T130Row, _
                                     ByVal L000 As Integer) As Boolean
        Try
            If ds_Hyoujyun.T130 Is Nothing Then Return False
            ' LastOrDefault picks the last match in table order, which is not necessarily the row
            ' with the highest L000; for example, rows stored as 12, 15, 11 with L000 = 10 return
            ' the row with 11.
            Dim rows As EnumerableRowCollection(Of DataSet_Hyoujyun.T130Row) = _
                                From row In ds_Hyoujyun.T130 _
                                Where row.L000_設計書No >= L000
            If rows.Count > 0 Then
                dr_T130 = rows.LastOrDefault
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 設計書Noをキーに、対応するT130行を取得してリストに設定する。
    ''' </summary>
    ''' <param name="ds_Hyoujyun"></param>
    ''' <param name="lstT130"></param>
    ''' <param name="L000"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetList_T130_AND_OVER_L000(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByRef lstT130 As List(Of DataSet_Hyoujyun.T130Row), ByVal L000 As Integer) As Boolean
        Try
            If ds_Hyoujyun.T130 Is Nothing Then Return False
            Dim row_Datas As EnumerableRowCollection(Of DataSet_Hyoujyun.T130Row) = _
                    From row In ds_Hyoujyun.T130 _
                    Where row.L000_設計書No >= L000

            ' Unlike Get_T130_and_over_L000, the DataSet rows themselves are appended to the
            ' caller's list, so editing a list item edits the DataSet.
            If row_Datas.Count > 0 Then
                For Each dr_Data As DataSet_Hyoujyun.T130Row In row_Datas
                    If dr_Data IsNot Nothing Then
                        lstT130.Add(dr_Data)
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
    ''' L000をキーに、範囲にあたるT130行をリストに返す。
    ''' </summary>
    ''' <param name="ds_Hyoujyun"></param>
    ''' <param name="lstT130"></param>
    ''' <param name="OVER_L000"></param>
    ''' <param name="UNDER_L000"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetList_T130_AND_OVER_L000_UNDER_L000(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByRef lstT130 As List(Of DataSet_Hyoujyun.T130Row), _
                                                          ByVal OVER_L000 As Integer, ByVal UNDER_L000 As Integer) As Boolean
        Try
            If ds_Hyoujyun.T130 Is Nothing Then Return False
            ' Both bounds are inclusive: 10 and 20 select rows with L000 from 10 through 20. If
            ' OVER_L000 is greater than UNDER_L000, nothing matches and the method returns False.
            Dim row_Datas As EnumerableRowCollection(Of DataSet_Hyoujyun.T130Row) = _
                    From row In ds_Hyoujyun.T130 _
                    Where row.L000_設計書No >= OVER_L000 _
                    AndAlso row.L000_設計書No <= UNDER_L000

            If row_Datas.Count > 0 Then
                For Each dr_Data As DataSet_Hyoujyun.T130Row In row_Datas
                    If dr_Data IsNot Nothing Then
                        lstT130.Add(dr_Data)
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
    ''' L000をキーに、範囲にあたるT131行をリストに返す。
    ''' </summary>
    ''' <param name="ds_Hyoujyun"></param>
    ''' <param name="lstT131"></param>
    ''' <param name="OVER_L000"></param>
    ''' <param name="UNDER_L000"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetList_T131_AND_OVER_L000_UNDER_L000(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByRef lstT131 As List(Of DataSet_Hyoujyun.T131Row), _
                                                          ByVal OVER_L000 As Integer, ByVal UNDER_L000 As Integer) As Boolean
        Try
            If ds_Hyoujyun.T131 Is Nothing Then Return False
            Dim row_Datas As EnumerableRowCollection(Of DataSet_Hyoujyun.T131Row) = _
                    From row In ds_Hyoujyun.T131 _
                    Where row.L000_設計書No >= OVER_L000 _
                    AndAlso row.L000_設計書No <= UNDER_L000

            ' Matching T131 rows are appended in table order to the caller's existing list, and
            ' the list is not cleared first.
            If row_Datas.Count > 0 Then
                For Each dr_Data As DataSet_Hyoujyun.T131Row In row_Datas
                    If dr_Data IsNot Nothing Then
                        lstT131.Add(dr_Data)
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
    ''' 設計書Noをキーに、対応するT130行を取得して、工事名1にてソートしてリストに設定する。
    ''' </summary>
    ''' <param name="ds_Hyoujyun"></param>
    ''' <param name="lstT130"></param>
    ''' <param name="L000"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetList_T130_AND_OVER_L000_ORDERBY_A021_GLOUPBY_A021(ByVal ds_Hyoujyun As DataSet_Hyoujyun, _
                                                                         ByRef lstT130 As List(Of DataSet_Hyoujyun.T130Row), ByVal L000 As Integer) As Boolean
        Try
            If ds_Hyoujyun.T130 Is Nothing Then Return False
            Dim row_Datas As EnumerableRowCollection(Of DataSet_Hyoujyun.T130Row) = _
                    From row In ds_Hyoujyun.T130 _
                    Where row.L000_設計書No >= L000

            ' Rows are only sorted by A021 in ascending order, not grouped. Rows with equal A021
            ' keep their relative table order, and the DataSet rows themselves are appended to the
            ' caller's list.
            Dim rows As OrderedEnumerableRowCollection(Of DataSet_Hyoujyun.T130Row) = _
                From row In row_Datas Order By row.A021_工事名1
            ' The sorted query is evaluated once by Count and again by the loop. False means no
            ' row had L000 at or above the argument.
            If rows.Count > 0 Then
                For Each dr_Data As DataSet_Hyoujyun.T130Row In rows
                    If dr_Data IsNot Nothing Then
                        lstT130.Add(dr_Data)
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
