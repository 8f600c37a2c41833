' Flattens a parent/child DataTable into depth-first order, so each row is followed by its whole
' subtree and siblings are ordered by an order column when the table has one. The SortTable
' overloads check the parent column, point tbl_ChangedTable at a target table (a fresh schema
' clone or one the caller gives), and hand it to the recursive TableSortSub overloads, which
' append rows with ImportRow. While walking, the T040 variants refresh T040_A011/T040_A012 from
' T040_M032 through GetM032名称規格 and stamp a Kubun column on the source rows. TableSortSubGassan
' builds a merged order under parent 1, grouping grandchildren by A011 text and moving children
' through TableSortSubByNewParentID. tbl_ChangedTable is shared by every call on one instance, so
' two sorts on the same instance at once would overwrite each other's target.
Imports FenleTra

Public Class KaisoTableHenkan
    ''' <summary>
    ''' Target that the recursive walkers append to; each SortTable and KaisoDataTable call
    ''' reassigns it, and after KaisoDataTable it is the only place the sorted rows are kept.
    ''' </summary>
    Dim tbl_ChangedTable As New DataTable

#Region "階層化のための並べ替え"

    ''' <summary>
    ''' 階層で並び変えを行う(T040用)
    ''' </summary>
    ''' <param name="tbl">並び変えを行うDataTable(T040テーブル)</param>
    ''' <param name="Oyakey">親ID</param>
    ''' <param name="IDkey">ID</param>
    ''' <param name="ViewOrderkey">表示順</param>
    ''' <param name="StartKey">指定したIDの下位層から並べ替える</param>
    ''' <param name="SortedDataTable">並び替えるデータテーブル(主に大項目取得のとき1を付与する等の場合)</param>
    ''' <param name="Kubun">configの区分設定</param>
    ''' <returns>階層で並び終わったDataTable</returns>
    Public Function SortTable(ByVal tbl As DataTable, ByVal Oyakey As String, ByVal IDkey As String, _
                                ByVal ViewOrderkey As String, ByVal StartKey As Object, _
                               ByVal SortedDataTable As DataTable, ByVal Kubun As Short) As DataTable
        Try
            ' Only the parent column is checked up front; a missing ID, order or Kubun column
            ' shows up later as an exception from the walk, which the Catch below wraps.
            If tbl.Columns.Contains(Oyakey) = False Then
                Throw New Exception(String.Format("並び替え対象テーブルに列名：{0}は存在しません", Oyakey))
            Else
                ' The caller's table is used as it is and not cleared, so any rows already in it
                ' stay ahead of the sorted rows.
                tbl_ChangedTable = SortedDataTable
                ' The walk starts with the rows whose parent equals StartKey; the StartKey row
                ' itself is never imported.
                Call TableSortSub(tbl, Oyakey, IDkey, ViewOrderkey, StartKey, tbl_ChangedTable, Kubun)
                Return tbl_ChangedTable
            End If
        Catch ex As Exception
            ' Wraps every failure, including the missing-column one just thrown, with the inner
            ' message on a second line and the original kept as InnerException.
            Throw New Exception("階層並び替えテーブル取得に失敗しました。" & vbCrLf & ex.Message, ex)
        End Try
    End Function

    ''' <summary>
    ''' データテーブルを複製し、階層で並び変える(T040用)
    ''' </summary>
    ''' <param name="tbl">並び変えを行うDataTable</param>
    ''' <param name="Oyakey">親ID</param>
    ''' <param name="IDkey">ID</param>
    ''' <param name="Orderkey">表示順</param>
    ''' <param name="StartKey">ID</param>
    ''' <param name="Kubun">configの区分設定</param>
    ''' <returns>階層で並び終わったDataTable</returns>
    Public Function SortTable(ByVal tbl As DataTable, ByVal Oyakey As String, ByVal IDkey As String, _
                                ByVal Orderkey As String, _
                                ByVal StartKey As Object, ByVal Kubun As Short) As DataTable
        ' Clone copies the columns and constraints but no rows, giving an empty target with the
        ' same schema so ImportRow keeps every column.
        tbl_ChangedTable = tbl.Clone
        tbl_ChangedTable.Clear()

        ' The inner overload reassigns tbl_ChangedTable to this same clone, so returning the field
        ' returns the filled clone.
        Call SortTable(tbl, Oyakey, IDkey, Orderkey, StartKey, tbl_ChangedTable, Kubun)
        Return tbl_ChangedTable
    End Function

    ''' <summary>
    ''' 階層で並び変えを行う
    ''' </summary>
    ''' <param name="tbl">並び変えを行うDataTable</param>
    ''' <param name="Oyakey">親ID</param>
    ''' <param name="IDkey">ID</param>
    ''' <param name="ViewOrderkey">表示順</param>
    ''' <param name="StartKey">指定したIDの下位層から並べ替える</param>
    ''' <returns>階層で並び終わったDataTable</returns>
    Public Function SortTable(ByVal tbl As DataTable, ByVal Oyakey As String, ByVal IDkey As String, _
                                ByVal ViewOrderkey As String, ByVal StartKey As Object, _
                                ByVal SortedDataTable As DataTable) As DataTable
        Try
            If tbl.Columns.Contains(Oyakey) = False Then
                Throw New Exception(String.Format("並び替え対象テーブルに列名：{0}は存在しません", Oyakey))
            Else
                tbl_ChangedTable = SortedDataTable
                Call TableSortSub(tbl, Oyakey, IDkey, ViewOrderkey, StartKey, tbl_ChangedTable)
                Return tbl_ChangedTable
            End If
        Catch ex As Exception
            Throw New Exception("階層並び替えテーブル取得に失敗しました。" & vbCrLf & ex.Message, ex)
        End Try
    End Function

    ''' <summary>
    ''' データテーブルを複製し、階層で並び変える
    ''' </summary>
    ''' <param name="tbl">並び変えを行うDataTable</param>
    ''' <param name="Oyakey">親ID</param>
    ''' <param name="IDkey">ID</param>
    ''' <param name="Orderkey">表示順</param>
    ''' <param name="StartKey">ID</param>
    ''' <returns>階層で並び終わったDataTable</returns>
    Public Function SortTable(ByVal tbl As DataTable, ByVal Oyakey As String, ByVal IDkey As String, _
                                ByVal Orderkey As String, _
                                ByVal StartKey As Object) As DataTable
        ' Same empty-clone setup as the Kubun overload, but the walk below neither writes nor
        ' needs a Kubun column.
        tbl_ChangedTable = tbl.Clone()
        tbl_ChangedTable.Clear()

        Call SortTable(tbl, Oyakey, IDkey, Orderkey, StartKey, tbl_ChangedTable)
        Return tbl_ChangedTable
    End Function

    ''' <summary>
    ''' データテーブルをソート順を指定して取得する。
    ''' </summary>
    ''' <param name="tbl">並び変えを行うDataTable</param>
    ''' <param name="Oyakey">親ID</param>
    ''' <param name="IDkey">ID</param>
    ''' <param name="Orderkey">表示順</param>
    ''' <param name="StartKey">ID</param>
    ''' <returns>並べ替えに成功した場合True</returns>
    Public Function KaisoDataTable(ByVal tbl As DataTable, ByVal Oyakey As String, ByVal IDkey As String, _
                           ByVal Orderkey As String, _
                           ByVal StartKey As Object, ByVal Kubun As Short) As Boolean
        ' Set to True only after the sort finishes; any exception is rethrown, so a caller sees
        ' either True or an exception.
        Dim b As Boolean = False
        Try
            ' No table is returned; the clone filled here stays in tbl_ChangedTable.
            tbl_ChangedTable = tbl.Clone()

            Call SortTable(tbl, Oyakey, IDkey, Orderkey, StartKey, tbl_ChangedTable, Kubun)
            b = True
        Catch ex As Exception
            Throw
        End Try
        Return b
    End Function

    ''' <summary>
    ''' Pre-order walk: takes the rows whose parent equals StartKey, writes each to the target and
    ''' recurses with its ID, so a parent is directly followed by its subtree. Example: rows (ID 1,
    ''' parent 0), (2, 1), (3, 1), (4, 2) with order values rising by ID and StartKey 0 give 1, 2,
    ''' 4, 3. The parent links must form a tree; a row that is its own ancestor makes the recursion
    ''' never end. Source rows are written to before import, so tbl changes too.
    ''' </summary>
    Friend Sub TableSortSub(ByVal tbl As DataTable, ByVal Oyakey As String, ByVal IDkey As String, _
                            ByVal Orderkey As String, ByVal StartKey As Object, _
                            ByRef KaisoSortedDataTable As DataTable,
                            ByVal Kubun As Short)
        Try
            'DBテーブルから該当レコードを抽出
            Dim rows As IEnumerable

            ' Without the order column, siblings keep the table's own row order.
            If tbl.Columns.Contains(Orderkey) = True Then
                rows = From tbl_row In tbl _
                          Where tbl_row.Item(Oyakey) = StartKey _
                          Order By tbl_row.Item(Orderkey)
            Else
                rows = From tbl_row In tbl _
                         Where tbl_row.Item(Oyakey) = StartKey
            End If

            Dim rw As DataRow
            Dim m032 As String
            ' top is local to each call, so the root filter below only takes effect in the call
            ' whose StartKey is 0.
            Dim top As Integer = -1
            Dim bFlg As Boolean

            ' For each child: refresh A011/A012 from M032, stamp Kubun on the source row so the
            ' imported copy carries it (tbl needs a Kubun column), import unless filtered, then
            ' descend.
            For Each rw In rows
                ' Ver1.1.15.0⑭↓
                If rw.Table.Columns.Contains("T040_M032") = True Then
                    If Not rw.IsNull("T040_M032") Then

                        m032 = CType(rw("T040_M032"), String)
                        ' Only M032 text holding A011= or A012= triggers the refresh, and then
                        ' both columns are rewritten from it; T040_A011 and T040_A012 must exist
                        ' or the assignment throws.
                        If m032.Contains("A011=") OrElse m032.Contains("A012=") Then
                            rw("T040_A011") = GetM032名称規格(CType(rw("T040_M032"), String), "A011")
                            rw("T040_A012") = GetM032名称規格(CType(rw("T040_M032"), String), "A012")
                        End If
                    End If
                End If
                ' Ver1.1.15.0⑭↑

                rw("Kubun") = Kubun
                bFlg = False
                If top < 0 Then top = rw(IDkey)
                ' At the top level only the first root in sort order is written; later roots are
                ' skipped but their descendants are still walked and written. Example: roots 5 and
                ' 9 under parent 0 give 5 with its subtree, then 9's subtree without 9.
                If StartKey = 0 AndAlso rw(IDkey) <> top Then bFlg = True   'Ver1.1.15.0⑯
                If bFlg = False Then
                    KaisoSortedDataTable.ImportRow(rw)
                End If
                Dim ID As Long
                ID = rw.Item(IDkey)
                ' The same target is passed down, so every level appends to one table in visit
                ' order.
                Call TableSortSub(tbl, Oyakey, IDkey, Orderkey, rw(IDkey), KaisoSortedDataTable, Kubun)
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Walks one level like TableSortSub but can give that level's rows NewParentID as their parent
    ''' in the output; deeper levels go through TableSortSub, so only this level's parent values
    ''' change. No root filter applies here, so every matching row is written.
    ''' </summary>
    Friend Sub TableSortSubByNewParentID(ByVal tbl As DataTable, ByVal Oyakey As String, ByVal IDkey As String, _
                                         ByVal Orderkey As String, ByVal StartKey As Object, _
                                         ByRef KaisoSortedDataTable As DataTable,
                                         ByVal Kubun As Short, ByVal NewParentID As Integer)
        Try
            'DBテーブルから該当レコードを抽出
            Dim rows As IEnumerable

            If tbl.Columns.Contains(Orderkey) = True Then
                rows = From tbl_row In tbl _
                          Where tbl_row.Item(Oyakey) = StartKey _
                          Order By tbl_row.Item(Orderkey)
            Else
                rows = From tbl_row In tbl _
                         Where tbl_row.Item(Oyakey) = StartKey
            End If

            Dim rw As DataRow
            Dim m032 As String
            Dim top As Integer = -1
            Dim newRow As DataRow

            For Each rw In rows
                ' Ver1.1.15.0⑭↓
                If rw.Table.Columns.Contains("T040_M032") = True Then
                    If Not rw.IsNull("T040_M032") Then

                        m032 = CType(rw("T040_M032"), String)
                        If m032.Contains("A011=") OrElse m032.Contains("A012=") Then
                            rw("T040_A011") = GetM032名称規格(CType(rw("T040_M032"), String), "A011")
                            rw("T040_A012") = GetM032名称規格(CType(rw("T040_M032"), String), "A012")
                        End If
                    End If
                End If
                ' Ver1.1.15.0⑭↑

                rw("Kubun") = Kubun

                If top < 0 Then top = rw(IDkey)
                'Ver1.1.15.0➐①
                If NewParentID <> 0 AndAlso NewParentID <> CInt(StartKey) Then
                    ' Taken when NewParentID is nonzero and differs from StartKey: the row is
                    ' copied column by column into a new target row whose parent becomes
                    ' NewParentID, leaving the source row as it was, so the target needs every
                    ' column of tbl. Rows.Add gives the copy the Added state, while ImportRow in
                    ' the Else branch keeps the source row's state and values.
                    newRow = KaisoSortedDataTable.NewRow
                    For Each col As DataColumn In tbl.Columns
                        newRow(col.ColumnName) = rw(col.ColumnName)
                    Next
                    newRow.Item(Oyakey) = NewParentID

                    KaisoSortedDataTable.Rows.Add(newRow)
                Else
                    KaisoSortedDataTable.ImportRow(rw)
                End If
                Dim ID As Long
                ID = rw.Item(IDkey)
                ' Children keep their own parent IDs, which point at this row's ID, so they stay
                ' attached under it.
                Call TableSortSub(tbl, Oyakey, IDkey, Orderkey, rw(IDkey), KaisoSortedDataTable, Kubun)
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' Builds a merged tree under StartKey 1: writes the first child of 1, then groups the
    ''' grandchildren under all children of 1 by A011 text, ordered through dic; each group writes
    ''' only its first row and moves the other rows' children under it. Example: children 10, 20; 11
    ''' 'X' and 12 'Y' under 10, 21 'X' under 20; dic gives Y→5, X→7. Output: 10, 12 and subtree,
    ''' 11, 11's children, then 21's children with parent 11; 20 and 21 are not written.
    ''' </summary>
    Friend Sub TableSortSubGassan(ByVal tbl As DataTable, ByVal Oyakey As String, ByVal IDkey As String, _
                            ByVal Orderkey As String, ByVal StartKey As Object, _
                            ByRef KaisoSortedDataTable As DataTable,
                            ByVal Kubun As Short)
        'DBテーブルから該当レコードを抽出
        Dim rows As IEnumerable
        Dim cnt As Long
        Dim m032 As String
        Dim top As Integer
        Dim lstID As List(Of Integer) = Nothing
        Dim sortFlg As Boolean
        ' Start of the fallback order counter: without an order column, A011 texts get 1001, 1002
        ' and so on in query order.
        Dim sortCols As Integer = 1000
        Dim dic As Dictionary(Of String, Integer) = Nothing
        Dim tbDic As Dictionary(Of String, List(Of DataRow)) = Nothing
        Dim A011 As String
        Dim tbList As List(Of DataRow)
        Dim sortA011 As SortedDictionary(Of Integer, String) = Nothing
        Try

            ' sortFlg records whether the order column exists, since the later queries and the dic
            ' values depend on it.
            If tbl.Columns.Contains(Orderkey) = True Then
                sortFlg = True
                rows = From tbl_row In tbl _
                          Where tbl_row.Item(Oyakey) = StartKey _
                          Order By tbl_row.Item(Orderkey)
            Else
                sortFlg = False
                rows = From tbl_row In tbl _
                         Where tbl_row.Item(Oyakey) = StartKey
            End If

            top = -1
            ' Only the Case 1 branch does work; any other StartKey, below 1000 or not, leaves the
            ' target as it was.
            Select Case StartKey
                Case 1 '１で始まる科目
                    If lstID Is Nothing Then
                        lstID = New List(Of Integer)
                    End If
                    lstID.Clear()

                    For Each row As DataRow In rows
                        ' Only the first child in order is refreshed, stamped and written; once
                        ' top holds a non-negative ID, later children are only recorded in lstID.
                        If top < 0 Then
                            If row.Table.Columns.Contains("T040_M032") = True Then
                                If Not row.IsNull("T040_M032") Then

                                    m032 = CType(row("T040_M032"), String)
                                    If m032.Contains("A011=") OrElse m032.Contains("A012=") Then
                                        row("T040_A011") = GetM032名称規格(CType(row("T040_M032"), String), "A011")
                                        row("T040_A012") = GetM032名称規格(CType(row("T040_M032"), String), "A012")
                                    End If
                                End If
                            End If

                            row("Kubun") = Kubun

                            KaisoSortedDataTable.ImportRow(row)
                        End If
                        top = row(IDkey)
                        lstID.Add(top)
                        cnt = row.Item(IDkey)
                    Next

                    If dic Is Nothing Then
                        dic = New Dictionary(Of String, Integer)
                    End If
                    dic.Clear()

                    Dim A011txt As String
                    ' dic maps each A011 text found among rows under parent 30 with T040_I000 = 3
                    ' to an order value, which later fixes the group order; both numbers are fixed
                    ' here rather than passed in.
                    If sortFlg = True Then
                        rows = From tbl_row In tbl _
                               Where tbl_row.Item(Oyakey) = 30 _
                                 AndAlso tbl_row.IsNull("T040_I000") = False _
                                 AndAlso tbl_row.Item("T040_I000") = 3 _
                               Order By tbl_row.Item(Orderkey)
                    Else
                        rows = From tbl_row In tbl _
                               Where tbl_row.Item(Oyakey) = 30 _
                                 AndAlso tbl_row.IsNull("T040_I000") = False _
                                 AndAlso tbl_row.Item("T040_I000") = 3
                    End If

                    For Each row As Object In rows
                        ' The A011 column is used unless M032 holds A011= or A012=, in which case
                        ' the value parsed from M032 wins; the row itself is not written here.
                        If row.IsNull("T040_A011") Then
                            A011txt = Nothing
                        Else
                            A011txt = row.Item("T040_A011")
                        End If
                        If row.Table.Columns.Contains("T040_M032") AndAlso row.IsNull("T040_M032") = False Then
                            m032 = CType(row.Item("T040_M032"), String)
                            If m032.Contains("A011=") OrElse m032.Contains("A012=") Then
                                A011txt = GetM032名称規格(m032, "A011")
                            End If
                        End If

                        ' With an order column the row's own order value is used and the counter
                        ' continues from the last one read; otherwise the counter rises by one per
                        ' row, even for rows whose text is empty or already keyed.
                        If sortFlg = True Then
                            sortCols = row.Item(Orderkey)
                        Else
                            sortCols += 1
                        End If
                        ' Empty texts get no entry, and the first order value seen for a text
                        ' wins.
                        If Not String.IsNullOrEmpty(A011txt) Then
                            If Not dic.ContainsKey(A011txt) Then
                                dic.Add(A011txt, sortCols)
                            End If
                        End If
                    Next

                    ' For each child of 1 recorded above, fetch its own children (grandchildren of
                    ' 1) and group them by A011 text.
                    For Each row As Integer In lstID
                        Dim A011txtdic As String
                        If sortFlg = True Then
                            rows = From tbl_row In tbl _
                                   Where tbl_row.Item(Oyakey) = row _
                                   Order By tbl_row.Item(Orderkey)
                        Else
                            rows = From tbl_row In tbl _
                                   Where tbl_row.Item(Oyakey) = row
                        End If

                        ' tbDic and sortA011 are created once and shared by all children, so
                        ' grandchildren with the same text under different children land in one
                        ' group, in lstID then sibling order.
                        If tbDic Is Nothing Then
                            tbDic = New Dictionary(Of String, List(Of DataRow))
                            tbDic.Clear()
                        End If
                        If sortA011 Is Nothing Then
                            sortA011 = New SortedDictionary(Of Integer, String)
                            sortA011.Clear()
                        End If
                        For Each rw As DataRow In rows
                            If rw.Table.Columns.Contains("T040_M032") = True Then
                                If Not rw.IsNull("T040_M032") Then

                                    m032 = CType(rw("T040_M032"), String)
                                    If m032.Contains("A011=") OrElse m032.Contains("A012=") Then
                                        rw("T040_A011") = GetM032名称規格(CType(rw("T040_M032"), String), "A011")
                                        rw("T040_A012") = GetM032名称規格(CType(rw("T040_M032"), String), "A012")
                                    End If
                                End If
                            End If
                            ' T040_A011 must hold a value here; a text not yet in dic gets the
                            ' next counter value, e.g. after order values 5 and 7 it gets 8.
                            A011txtdic = CType(rw("T040_A011"), String)
                            rw("Kubun") = Kubun
                            If Not dic.ContainsKey(A011txtdic) Then
                                sortCols += 1
                                dic.Add(A011txtdic, sortCols)

                            End If
                            ' Ver1.1.15.0⑩↓
                            If tbDic.ContainsKey(A011txtdic) Then
                                tbList = tbDic(A011txtdic)
                            Else
                                tbList = New List(Of DataRow)
                                tbDic.Add(A011txtdic, tbList)
                                ' sortA011 is keyed by the dic value, so groups come out in
                                ' ascending order value; two texts sharing one order value make
                                ' this Add throw.
                                sortA011.Add(dic(A011txtdic), A011txtdic)
                            End If
                            tbList.Add(rw)
                            ' Ver1.1.15.0⑩↑
                        Next


                    Next

                    ' Ver1.1.15.0⑩↓
                    Dim ID As Long
                    If sortA011 IsNot Nothing Then
                        For Each kv As KeyValuePair(Of Integer, String) In sortA011
                            A011 = kv.Value
                            If tbDic Is Nothing Then Exit For
                            If tbDic.ContainsKey(A011) Then
                                tbList = tbDic(A011)
                                Dim sortIx As Integer = 0
                                Dim firstID As Integer = 0
                                For Each rw As DataRow In tbList
                                    ' Only the group's first row is written, and its ID becomes
                                    ' the new parent for the whole group.
                                    If sortIx = 0 Then
                                        KaisoSortedDataTable.ImportRow(rw)
                                        firstID = rw.Item(IDkey)
                                    End If
                                    sortIx += 1
                                    ID = rw.Item(IDkey)
                                    ' Called for every row of the group, the first included: for
                                    ' the first row NewParentID equals StartKey, so its children
                                    ' are imported as they are, while the other rows' children are
                                    ' copied with their parent set to firstID.
                                    Call TableSortSubByNewParentID(tbl, Oyakey, IDkey, Orderkey, ID, KaisoSortedDataTable, Kubun, firstID)
                                Next
                            End If

                        Next
                    End If
                    ' Ver1.1.15.0⑩↑

                Case Is < 1000

            End Select


        Catch ex As Exception
            Throw
        Finally
            ' Empties every working collection on success and on failure; the grouped DataRows
            ' themselves stay in tbl.
            If dic IsNot Nothing Then
                dic.Clear()
            End If
            If lstID IsNot Nothing Then
                lstID.Clear()
            End If
            If tbDic IsNot Nothing Then
                For Each kv As KeyValuePair(Of String, List(Of DataRow)) In tbDic
                    If kv.Value IsNot Nothing Then
                        kv.Value.Clear()
                    End If
                Next
                tbDic.Clear()
            End If
            If sortA011 IsNot Nothing Then
                sortA011.Clear()
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Extracts one item from the M032 text: PrmGet receives the text, the item name (A011 or A012)
    ''' and ';', and the result then has its bracketed placeholders turned back into '=', ';', ','
    ''' and a CRLF line break.
    ''' </summary>
    Private Function GetM032名称規格(ByVal strM032 As String, ByVal strKomoku As String) As String
        '----------------------
        '   １．オブジェクト
        '----------------------
        Dim objSKS As New FenleTra.Common.ObraNex.DalviLin      'Ver1.1.15.⑥

        Dim xx As String            'Ver1.1.15.⑥

        Try
            '----------------------
            '   ２．クラス初期化
            '----------------------
            '(なし)

            '----------------------
            '   ３．パラメータ取得
            '----------------------
            GetM032名称規格 = objSKS.PrmGet(strM032, strKomoku, ";")
            '-------- START Ver1.1.15.⑥

            xx = GetM032名称規格.Replace("[イコール]", "=")
            ' The placeholders are replaced only after PrmGet returns, so PrmGet still sees them
            ' and the real characters appear only in the returned value.
            xx = xx.Replace("[セミコロン]", ";")
            xx = xx.Replace("[カンマ]", ",")
            GetM032名称規格 = xx.Replace("[改行]", vbCrLf)
            '-------- END Ver1.1.15.⑥
        Catch ex As Exception
            Throw
        Finally
            objSKS = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Variant used by the SortTable overloads without Kubun: same pre-order walk and A011/A012
    ''' refresh, but no Kubun column is written or needed and every matching row is imported, all
    ''' roots included when StartKey is 0.
    ''' </summary>
    Public Sub TableSortSub(ByVal tbl As DataTable, ByVal Oyakey As String, ByVal IDkey As String, _
                            ByVal Orderkey As String, ByVal StartKey As Object, _
                            ByRef KaisoSortedDataTable As DataTable)
        Try
            'DBテーブルから該当レコードを抽出
            Dim rows As IEnumerable

            If tbl.Columns.Contains(Orderkey) = True Then
                rows = From tbl_row In tbl _
                          Where tbl_row.Item(Oyakey) = StartKey _
                          Order By tbl_row.Item(Orderkey)
            Else
                rows = From tbl_row In tbl _
                         Where tbl_row.Item(Oyakey) = StartKey
            End If

            Dim rw As DataRow
            Dim m032 As String

            For Each rw In rows
                ' Ver1.1.15.0⑭↓
                If rw.Table.Columns.Contains("T040_M032") = True Then
                    If Not rw.IsNull("T040_M032") Then

                        m032 = CType(rw("T040_M032"), String)
                        If m032.Contains("A011=") OrElse m032.Contains("A012=") Then
                            rw("T040_A011") = GetM032名称規格(CType(rw("T040_M032"), String), "A011")
                            rw("T040_A012") = GetM032名称規格(CType(rw("T040_M032"), String), "A012")
                        End If
                    End If
                End If
                ' Ver1.1.15.0⑭↑

                KaisoSortedDataTable.ImportRow(rw)
                Dim ID As Long
                ID = rw.Item(IDkey)
                ' The same target is passed down, so each row's descendants follow it directly.
                Call TableSortSub(tbl, Oyakey, IDkey, Orderkey, rw(IDkey), KaisoSortedDataTable)
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

End Class
