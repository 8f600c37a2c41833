' Emulates a two-dimensional, bound-indexed value array on top of a DataTable that a grid can bind
' to. Callers address cells by row and column indices offset by lower bounds, and cell access
' subtracts those bounds to reach zero-based DataRow positions. ReDim must run first: it creates
' the grid table, a second table kept in row lockstep with it, and a per-column list of type
' codes, and a later ReDim rebuilds them while copying overlapping values. DefaultColumnType
' retypes a column by cloning and re-importing, which replaces the DataSource table and the views
' on it. SetValue coerces input to the column's DataType, GetValue reparses stored values by type
' code, and Find and QuickSort work through DataTable filter and DataView sort expressions.
Imports FenleTra.Migration.Interfaces
Imports C1.Win.C1TrueDBGrid
Imports FenleTra.Common.Base
Imports System.ComponentModel
Imports FenleTra.Migration.Controls.XArrayDBObject
Imports FenleTra.Migration.Controls.FPSpreadClasses
Imports System.Text

Namespace XArrayDBObject

    ''' <summary>
    ''' Subclasses share _tblarryDB, _tblarryDB2, _lstType and _arryDBObj directly, so they must
    ''' keep the invariants the methods rely on: both tables have the same row count, and _lstType
    ''' holds one code per column plus one extra trailing entry.
    ''' </summary>
    Public Class XArrayDB

        ''' <summary>
        ''' Values live in _tblarryDB, not in this array; the methods only test it for Nothing as
        ''' the sign that ReDim has run (DeleteRows, UpperBound, LowerBound), and Clear zeroes it.
        ''' </summary>
        Protected _arryDBObj(,) As Object

        Protected _tblarryDB As DataTable 'Grid用のDataSource
        ''' <summary>
        ''' Every insert, append and delete is applied here at the same position as in _tblarryDB,
        ''' so row positions in both tables match; DefaultColumnType gives it String columns for the
        ''' currency, integer, long, double and single types.
        ''' </summary>
        Protected _tblarryDB2 As DataTable 'SearchColumnをプログラムで行っているのでその比較用
        ''' <summary>
        ''' One type code per column in column order, followed by one trailing 0 added by ReDim; the
        ''' Count - 1 &gt; index tests in DefaultColumnType depend on that extra slot, and GetValue
        ''' indexes it without a check.
        ''' </summary>
        Protected _lstType As List(Of Integer)

        ''' <summary>
        ''' DataView builds and caches this; ReDim drops it, and DefaultColumnType drops it when it
        ''' still points at the replaced table, so the next DataView read builds it on the current
        ''' table.
        ''' </summary>
        Private __dtview As DataView '呼び出し側がビュー設定をするようなことはしない仮定で
        ''' <summary>
        ''' Becomes -1 when DeleteRows empties the table; InsertRows takes that -1 as the cue to
        ''' adopt its own row index as the new lower bound.
        ''' </summary>
        Private _rowLB As Integer '行の下限Index
        ''' <summary>
        ''' _rowUB and _colUB are only stored; UpperBound computes from the live row and column
        ''' counts, so these do not follow InsertRows, DeleteRows or AppendRows.
        ''' </summary>
        Private _rowUB As Integer '行の上限Index
        Private _colLB As Integer '列の下限Index
        Private _colUB As Integer '列の上限Index

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Assigning Nothing here makes the next DataView read build a fresh view from the current
        ''' table.
        ''' </summary>
        Public Property _dtview() As DataView
            Get
                Return __dtview
            End Get
            Set(ByVal value As DataView)
                __dtview = value
            End Set
        End Property

        '添字によるセッタ、ゲッタ
        Public Default Property myProperty(ByVal val1 As Integer, ByVal Val2 As Integer) As Object
            Set(ByVal value As Object)
                ' Default indexer, so callers can write x(row, col) as with an array; both
                ' directions go through Value and then SetValue or GetValue, which apply the lower
                ' bounds.
                Me.Value(val1, Val2) = value
            End Set
            Get
                Return Me.Value(val1, Val2)
            End Get
        End Property

        '値を設定するプロパティ
        Public Property Value(ByVal iRow As Integer, ByVal iColumn As Integer) As Object
            Get
                Return Me.GetValue(iRow, iColumn)
            End Get
            Set(ByVal value As Object)
                Me.SetValue(iRow, iColumn, value)
            End Set
        End Property

        '値を設定するプロパティの実態（値を設定する実態処理）
        Protected Sub SetValue(ByVal iRow As Integer, ByVal iColumn As Integer, ByVal newvalue As Object)
            ' Validates both indices against the lower bounds and the live table size, then
            ' converts newvalue according to the target column's DataType. Input that cannot be
            ' converted becomes DBNull when the column allows it, otherwise the column's
            ' DefaultValue, so a bad value clears the cell instead of keeping the old one.
            ' Example: on a Boolean column "True" stores True, while "abc" stores DBNull.
            Dim dtrowTarget As DataRow = Nothing
            Try
                If _tblarryDB Is Nothing Then
                    Throw New ArgumentNullException("XArrayDBのDataSource")
                End If
                '1.お互いに境界値ではない
                '2.行数がどちらも0より大きくその境界値以上である
                '3.列数がどちらも0より大きくその境界値以上である
                '1.かつ2.または1.かつ3.の場合は
                If _tblarryDB.Rows.Count = 0 AndAlso iRow >= Me._rowLB Then
                    Throw New ArgumentOutOfRangeException("行Index", "有効な範囲にありません。")
                End If
                If _tblarryDB.Columns.Count = 0 AndAlso iColumn >= Me._colLB Then
                    Throw New ArgumentOutOfRangeException("列Index", "有効な範囲にありません。")
                End If
                ' Valid rows run from _rowLB to _rowLB + Rows.Count - 1; with _rowLB 1 and 5 rows,
                ' iRow 1 to 5 pass while 0 and 6 throw.
                If iRow < Me._rowLB OrElse _tblarryDB.Rows.Count + _rowLB <= iRow Then
                    Throw New ArgumentOutOfRangeException("行Index", "有効な範囲にありません。")
                End If
                If iColumn < Me._colLB OrElse _tblarryDB.Columns.Count + _colLB <= iColumn Then
                    Throw New ArgumentOutOfRangeException("列Index", "有効な範囲にありません。")
                End If


                ' Positions are the indices minus the lower bounds, so index _rowLB maps to the
                ' first DataRow and _colLB to the first column.
                dtrowTarget = _tblarryDB.Rows(iRow - Me._rowLB)
                If dtrowTarget Is Nothing Then Exit Sub

                Dim dttype As Type = _tblarryDB.Columns(iColumn - _colLB).DataType
                ' Boolean and Byte input is read through its string form, so Boolean True and the
                ' string "true" both parse, while Nothing fails TryParse and takes the DBNull or
                ' default path.
                If dttype Is GetType(Boolean) Then
                    Dim retboolean As Boolean = False
                    If Boolean.TryParse(CType(newvalue, String), retboolean) Then
                        dtrowTarget(iColumn - _colLB) = retboolean
                    ElseIf _tblarryDB.Columns(iColumn - _colLB).AllowDBNull Then
                        dtrowTarget(iColumn - _colLB) = DBNull.Value
                    Else
                        dtrowTarget(iColumn - _colLB) = _tblarryDB.Columns(iColumn - _colLB).DefaultValue
                    End If
                ElseIf dttype Is GetType(Byte) Then
                    Dim retbyte As Byte = 0
                    If Byte.TryParse(CType(newvalue, String), retbyte) Then
                        dtrowTarget(iColumn - _colLB) = retbyte
                    ElseIf _tblarryDB.Columns(iColumn - _colLB).AllowDBNull Then
                        dtrowTarget(iColumn - _colLB) = DBNull.Value
                    Else
                        dtrowTarget(iColumn - _colLB) = _tblarryDB.Columns(iColumn - _colLB).DefaultValue
                    End If
                ElseIf dttype Is GetType(Double) Then
                    ' Numeric strings are converted explicitly; other numeric values are handed to
                    ' the DataRow, which converts them to the column type on assignment, so an
                    ' out-of-range value throws there and is handled by the Catch below.
                    If IsNumeric(newvalue) Then
                        If TypeOf newvalue Is String Then
                            dtrowTarget(iColumn - _colLB) = CDbl(newvalue)
                        Else
                            dtrowTarget(iColumn - _colLB) = newvalue
                        End If
                    ElseIf _tblarryDB.Columns(iColumn - _colLB).AllowDBNull Then
                        dtrowTarget(iColumn - _colLB) = DBNull.Value
                    Else
                        dtrowTarget(iColumn - _colLB) = _tblarryDB.Columns(iColumn - _colLB).DefaultValue
                    End If
                ElseIf dttype Is GetType(Single) Then
                    If IsNumeric(newvalue) Then
                        If TypeOf newvalue Is String Then
                            dtrowTarget(iColumn - _colLB) = CSng(newvalue)
                        Else
                            dtrowTarget(iColumn - _colLB) = newvalue
                        End If
                    ElseIf _tblarryDB.Columns(iColumn - _colLB).AllowDBNull Then
                        dtrowTarget(iColumn - _colLB) = DBNull.Value
                    Else
                        dtrowTarget(iColumn - _colLB) = _tblarryDB.Columns(iColumn - _colLB).DefaultValue
                    End If
                ElseIf dttype Is GetType(Decimal) Then
                    If IsNumeric(newvalue) Then
                        If TypeOf newvalue Is String Then

                            dtrowTarget(iColumn - _colLB) = CDec(newvalue)
                        Else
                            dtrowTarget(iColumn - _colLB) = newvalue
                        End If
                    ElseIf _tblarryDB.Columns(iColumn - _colLB).AllowDBNull Then
                        dtrowTarget(iColumn - _colLB) = DBNull.Value
                    Else
                        dtrowTarget(iColumn - _colLB) = _tblarryDB.Columns(iColumn - _colLB).DefaultValue
                    End If
                ElseIf dttype Is GetType(Short) OrElse dttype Is GetType(Int32) Then
                    If IsNumeric(newvalue) Then
                        If TypeOf newvalue Is String Then

                            dtrowTarget(iColumn - _colLB) = CInt(newvalue)
                        Else
                            dtrowTarget(iColumn - _colLB) = newvalue
                        End If
                    ElseIf _tblarryDB.Columns(iColumn - _colLB).AllowDBNull Then
                        dtrowTarget(iColumn - _colLB) = DBNull.Value
                    Else
                        dtrowTarget(iColumn - _colLB) = _tblarryDB.Columns(iColumn - _colLB).DefaultValue
                    End If
                ElseIf dttype Is GetType(DateTime) Then
                    ' IsDate accepts DateTime values and date strings; the value is stored as
                    ' given and the DataRow converts a string to DateTime.
                    If IsDate(newvalue) Then
                        dtrowTarget(iColumn - _colLB) = newvalue
                    ElseIf _tblarryDB.Columns(iColumn - _colLB).AllowDBNull Then
                        dtrowTarget(iColumn - _colLB) = DBNull.Value
                    Else
                        dtrowTarget(iColumn - _colLB) = _tblarryDB.Columns(iColumn - _colLB).DefaultValue
                    End If
                ElseIf dttype Is GetType(String) Then
                    ' This branch also serves every column not yet typed, since Columns.Add
                    ' creates String columns; strings are kept as is, other values go through
                    ' ToString, and only Nothing and DBNull count as empty.
                    If TypeOf newvalue Is String Then
                        dtrowTarget(iColumn - _colLB) = newvalue
                    ElseIf newvalue Is Nothing OrElse newvalue Is DBNull.Value Then
                        If _tblarryDB.Columns(iColumn - _colLB).AllowDBNull Then
                            dtrowTarget(iColumn - _colLB) = DBNull.Value
                        Else
                            dtrowTarget(iColumn - _colLB) = [String].Empty
                        End If
                    Else
                        dtrowTarget(iColumn - _colLB) = newvalue.ToString
                    End If
                ElseIf dttype Is GetType(Byte()) Then
                    ' Byte-array columns accept only Byte() values; anything else, strings
                    ' included, clears the cell.
                    If TypeOf newvalue Is Byte() Then
                        dtrowTarget(iColumn - _colLB) = newvalue
                    ElseIf _tblarryDB.Columns(iColumn - _colLB).AllowDBNull Then
                        dtrowTarget(iColumn - _colLB) = DBNull.Value
                    Else
                        dtrowTarget(iColumn - _colLB) = _tblarryDB.Columns(iColumn - _colLB).DefaultValue
                    End If
                Else
                    ' Any other DataType receives the raw value and relies on the DataRow's own
                    ' conversion.
                    dtrowTarget(iColumn - _colLB) = newvalue
                End If
            Catch ex As Exception
                ' Only failures after the row was located reach this reset, so a failed write
                ' leaves the target cell at DBNull or the column default rather than its previous
                ' value; failed index checks leave the table untouched.
                If dtrowTarget IsNot Nothing Then
                    If _tblarryDB.Columns(iColumn - _colLB).AllowDBNull Then
                        dtrowTarget(iColumn - _colLB) = DBNull.Value
                    Else
                        dtrowTarget(iColumn - _colLB) = _tblarryDB.Columns(iColumn - _colLB).DefaultValue
                    End If
                End If
                Throw
            End Try
        End Sub

        '値を取得するプロパティの実態（値を取得する実態処理）
        Protected Function GetValue(ByVal iRow As Integer, ByVal iColumn As Integer) As Object
            ' Unlike SetValue, an empty table (no rows or no columns) returns Nothing instead of
            ' throwing, and DBNull cells come back as Nothing. For type codes 5, 6, 7, 8 and 3,
            ' the codes the DefaultColumnType getter derives for Double, Short, Integer, Single
            ' and Decimal, the value is reparsed from its string form, so text held in an untyped
            ' String column is returned as a number when it parses.
            Dim dtrowTarget As DataRow = Nothing
            Try
                If _tblarryDB Is Nothing Then
                    Throw New ArgumentNullException("XArrayDBのDataSource")
                End If
                If _tblarryDB.Rows.Count = 0 OrElse _tblarryDB.Columns.Count = 0 Then
                    Return Nothing
                End If
                If iRow < Me._rowLB OrElse _tblarryDB.Rows.Count + _rowLB <= iRow Then
                    Throw New ArgumentOutOfRangeException("行Index", "有効な範囲にありません。")
                End If
                If iColumn < Me._colLB OrElse _tblarryDB.Columns.Count + _colLB <= iColumn Then
                    Throw New ArgumentOutOfRangeException("列Index", "有効な範囲にありません。")
                End If

                dtrowTarget = _tblarryDB.Rows(iRow - Me._rowLB)
                Dim objValue As Object = Nothing
                If dtrowTarget Is Nothing Then
                    objValue = Nothing
                ElseIf dtrowTarget.IsNull(iColumn - _colLB) Then
                    objValue = Nothing
                Else
                    objValue = dtrowTarget(iColumn - _colLB)
                End If

                ' _lstType must have an entry for this column position; ReDim provides one per
                ' column.
                Dim valtype As Integer = _lstType(iColumn - _colLB)
                Select Case valtype
                    Case 5
                        ' Each case goes through CType(objValue, String); a value that cannot be
                        ' cast to String throws and is swallowed, and text that does not parse is
                        ' returned unchanged. Example: code 7 with stored "42" returns Integer 42,
                        ' while "4x" stays "4x".
                        Try
                            Dim newdouble As Double
                            If Double.TryParse(CType(objValue, String), newdouble) Then
                                objValue = newdouble
                            End If
                        Catch ex As Exception
                        End Try
                    Case 6
                        Try
                            Dim newshort As Short
                            If Short.TryParse(CType(objValue, String), newshort) Then
                                objValue = newshort
                            End If
                        Catch ex As Exception
                        End Try
                    Case 7
                        Try
                            Dim newint As Integer
                            If Integer.TryParse(CType(objValue, String), newint) Then
                                objValue = newint
                            End If
                        Catch ex As Exception
                        End Try
                    Case 8
                        Try
                            Dim newF As Single
                            If Single.TryParse(CType(objValue, String), newF) Then
                                objValue = newF
                            End If
                        Catch ex As Exception
                        End Try
                    Case 3
                        Try
                            Dim newdec As Decimal
                            If Decimal.TryParse(CType(objValue, String), newdec) Then
                                objValue = newdec
                            End If
                        Catch ex As Exception
                            objValue = CType(objValue, Object)
                        End Try
                    Case Else
                End Select

                Return objValue
            Catch ex As Exception
                Throw
            Finally
                dtrowTarget = Nothing
            End Try
        End Function

        ''' <summary>
        ''' Keeps the row count and bounds but empties every cell: the table is cleared and the same
        ''' number of new rows is added, each taking its columns' DefaultValue (DBNull unless a
        ''' default was set). _tblarryDB2 is not touched, and its row count still matches because
        ''' the count is restored.
        ''' </summary>
        Public Sub Clear()
            If _tblarryDB IsNot Nothing Then
                Dim cRows As Integer = _tblarryDB.Rows.Count
                _tblarryDB.Clear()
                For iRow As Integer = 1 To cRows
                    _tblarryDB.Rows.Add(_tblarryDB.NewRow)
                Next
            End If

            If Not _arryDBObj Is Nothing Then
                ' Length counts the elements of both dimensions, so every element of the array is
                ' reset.
                Array.Clear(_arryDBObj, 0, _arryDBObj.Length)
            End If
        End Sub

        '渡された行・列の下限・上限をメンバに退避する
        Public Sub [ReDim](ByVal rowLB As Integer, ByVal rowUB As Integer, ByVal columnLB As Integer, ByVal columnUB As Integer)
            ' Must run before the other members, since it creates the tables and the type list
            ' they require. The old table and bounds are captured first so values can be copied
            ' into the rebuilt table afterwards. All columns are recreated untyped (String) and
            ' every type code is reset to 0, so types set through DefaultColumnType do not survive
            ' a ReDim.
            Dim oldTable As DataTable = Me._tblarryDB, oldRowLB As Integer = Me._rowLB, oldColLB As Integer = Me._colLB
            Try
                If Me._arryDBObj Is Nothing Then
                    ' The array is sized (rowUB, columnUB), which VB treats as upper bounds
                    ' counted from 0, regardless of the lower bounds passed.
                    ReDim Me._arryDBObj(rowUB, columnUB)
                Else
                    ' A second ReDim starts new tables with the given bounds and copies over the values that
                    ' still fit, as XArrayDB's ReDim keeps its data.
                    Me._tblarryDB = Nothing : Me._tblarryDB2 = Nothing : Me._dtview = Nothing : Me._dvTable = Nothing
                    ReDim Me._arryDBObj(rowUB, columnUB)
                End If
                If Me._tblarryDB Is Nothing Then
                    Me._tblarryDB = New DataTable
                End If
                If Me._tblarryDB2 Is Nothing Then
                    Me._tblarryDB2 = New DataTable
                End If
                If Me._lstType Is Nothing Then
                    Me._lstType = New List(Of Integer)
                End If
                Me._lstType.Clear()

                Me._rowLB = rowLB
                Me._rowUB = rowUB
                Me._colLB = columnLB
                Me._colUB = columnUB

                '呼ばれた段階で、行列数が1以上あれば、テーブル生成部は共通化できる
                Dim iColumn As Integer
                ' Creates columnUB - columnLB + 1 columns in each table, or none when columnUB is
                ' below columnLB.
                For iColumn = columnLB To columnUB
                    _tblarryDB.Columns.Add() 'DataColumnはミス無しにインスタンス作れるのでスルー

                    '全く同じ数分同じキーの無いテーブルを作って比較に使う。テーブルは全く同じ物ではなく、インデックスキーのDataTable
                    Me._tblarryDB2.Columns.Add()
                    _lstType.Add(0)
                Next

                '行データの挿入はデータテーブルならAddで
                Dim iRow As Integer
                ' AppendRows adds to both tables at once, giving each rowUB - rowLB + 1 rows.
                For iRow = rowLB To rowUB
                    Me.AppendRows()
                Next
                If oldTable IsNot Nothing Then
                    ' Only the overlap of the old and new index ranges is copied, each side
                    ' shifted by its own lower bound. Example: old rows 1 to 5 (oldRowLB 1) and
                    ' ReDim(0, 3, ...) copy indices 1 to 3, from old positions 0 to 2 into new
                    ' positions 1 to 3; old rows 4 and 5 are dropped.
                    For iRow = Math.Max(rowLB, oldRowLB) To Math.Min(rowUB, oldRowLB + oldTable.Rows.Count - 1)
                        For iColumn = Math.Max(columnLB, oldColLB) To Math.Min(columnUB, oldColLB + oldTable.Columns.Count - 1)
                            _tblarryDB.Rows(iRow - rowLB)(iColumn - columnLB) = oldTable.Rows(iRow - oldRowLB)(iColumn - oldColLB)
                        Next
                    Next
                End If

                ' The trailing 0 makes _lstType.Count the column count plus one; with 3 columns
                ' Count is 4, so the Count - 1 > index tests in DefaultColumnType accept positions
                ' 0 to 2.
                Me._lstType.AddRange(New Integer(0) {})

            Catch ex As Exception
                Throw
            End Try
        End Sub

        ''' <summary>
        ''' Returns the live table. A later ReDim replaces it, and DefaultColumnType on a table with
        ''' rows replaces it and empties the old one, so callers holding the returned reference must
        ''' read it again after either call.
        ''' </summary>
        Public ReadOnly Property DataSource() As DataTable
            Get
                Return _tblarryDB
            End Get
        End Property

        Public ReadOnly Property DataView() As DataView
            Get
                ' The view is created once and cached, and it is created again after
                ' DefaultColumnType replaces the table.
                If Me._dtview Is Nothing AndAlso _tblarryDB IsNot Nothing Then Me._dtview = _tblarryDB.AsDataView
                Return Me._dtview
            End Get
        End Property

        '指定した行のインデックスと行数によって、行の挿入を行う
        'Return:挿入された行数
        Public Function InsertRows(ByVal iRow As Integer, Optional ByVal cRows As Integer = 1) As Integer
            ' Inserts cRows blank rows into both tables so the first new row takes index iRow and
            ' the rows from iRow onward move down. Returns the number of rows added, which is
            ' cRows, or 0 when cRows is 0 or less.
            Dim index As Integer = 0

            If _tblarryDB Is Nothing Then
                Throw New ArgumentNullException("XArrayDBのDataSource")
            End If

            ' An index at or past the end appends instead. If DeleteRows emptied the table (_rowLB
            ' = -1), the insert index becomes the new lower bound. Example: after all rows were
            ' deleted, InsertRows(1, 2) sets _rowLB to 1 and appends rows 1 and 2.
            If iRow - _rowLB >= _tblarryDB.Rows.Count Then
                If _rowLB = -1 Then _rowLB = iRow
                Return AppendRows(cRows)
            End If

            Dim i As Integer
            For i = 1 To cRows
                ' Adding i - 1 places each new row after the one inserted before it, so the block
                ' keeps its order.
                _tblarryDB.Rows.InsertAt(_tblarryDB.NewRow, iRow - _rowLB + (i - 1))
                _tblarryDB2.Rows.InsertAt(_tblarryDB2.NewRow, iRow - _rowLB + (i - 1))
                index += 1
            Next

            Return index
        End Function

        '指定したインデックスと行数によって、行の削除を行う
        'Return:削除された行数
        Public Function DeleteRows(ByVal iRow As Integer, Optional ByVal cRows As Integer = 1) As Integer
            ' Returns 0 before ReDim. Removes up to cRows rows from both tables, each time at the
            ' same position because later rows move up after every removal, and stops early once
            ' no row remains there. Example: 5 rows with _rowLB 0 and DeleteRows(3, 10) remove
            ' position 3 twice, then stop and return 2.
            Dim index As Integer = 0

            If _arryDBObj Is Nothing Then
                Return 0
            End If
            If _tblarryDB Is Nothing Then
                Return 0
            End If

            If iRow - _rowLB >= _tblarryDB.Rows.Count OrElse iRow < _rowLB Then
                Throw New ArgumentOutOfRangeException("iRow", "インデックスが有効範囲にありません。")
            End If

            Dim i As Integer
            For i = 1 To cRows
                _tblarryDB.Rows.RemoveAt(iRow - _rowLB)
                _tblarryDB2.Rows.RemoveAt(iRow - _rowLB)
                index += 1

                If _tblarryDB.Rows.Count <= iRow - _rowLB Then Exit For
            Next

            ' LowerBound(1) then reports -1, Find's not-found value becomes -2, and InsertRows
            ' uses the -1 to take a new lower bound.
            If _tblarryDB.Rows.Count = 0 Then _rowLB = -1

            Return index
        End Function

        '指定の行数を末尾に追加する
        Public Function AppendRows(Optional ByVal cRows As Integer = 1) As Integer
            ' Adds cRows blank rows to the end of both tables and returns the count added; 0 or a
            ' negative cRows adds none. Both tables must exist, which ReDim ensures.
            Dim index As Integer = 0

            If _tblarryDB Is Nothing Then
                Throw New ArgumentNullException("XArrayDBのDataSource")
            End If

            For i As Integer = 1 To cRows
                _tblarryDB.Rows.Add(_tblarryDB.NewRow)
                _tblarryDB2.Rows.Add(_tblarryDB2.NewRow)
                index += 1
            Next

            Return index
        End Function

        '指定したインデックスと値、検索順、比較方法によって一致する行番号を返す
        'Return:一致した場合、一致した行番号 一致に失敗した場合、下限-1
        Public Function Find(ByVal iRowStart As Integer, ByVal iColumn As Integer, ByVal varSval As Object, Optional ByVal direct As XORDER = XORDER.XORDER_ASCEND, Optional ByVal compType As XCOMP = XCOMP.XCOMP_EQ, Optional ByVal varType As XTYPE = XTYPE.XTYPE_DEFAULT) As Integer
            ' Builds a DataTable filter of the form column name, operator, quoted value, and sorts
            ' the matches on that column in the requested direction. The value is passed as text
            ' with single quotes doubled, so it's becomes 'it''s'. Returns the first match, in
            ' sort order, whose bound-shifted index is at or after iRowStart, or _rowLB - 1 when
            ' nothing matches or the table is empty.
            Dim sbuild As StringBuilder = Nothing
            ' With _rowLB 0 the not-found value is -1; after DeleteRows emptied the table it is
            ' -2.
            Dim result As Integer = _rowLB - 1
            Try
                If _tblarryDB Is Nothing Then Return result

                If _tblarryDB.Rows.Count = 0 Then
                    Return result
                End If

                Dim strOrder As String
                ' iColumn is bound-shifted like the cell indices; a column out of range throws
                ' from Columns() and the Catch rethrows it.
                Dim dtc As DataColumn = _tblarryDB.Columns(iColumn - _colLB)
                sbuild = New System.Text.StringBuilder

                Dim arydatarow As DataRow()
                Dim dtrowTarget As DataRow
                Dim iRowIndex As Integer

                sbuild.Clear()
                Select Case direct
                    Case XORDER.XORDER_DESCEND
                        strOrder = dtc.ColumnName & " DESC"
                    Case Else
                        strOrder = dtc.ColumnName
                End Select
                ' With the names Columns.Add assigns, column position 1, XCOMP_GE and value 10
                ' give the filter Column2 >= '10'; on an untyped String column this compares text,
                ' so '9' counts as greater than '10'.
                sbuild.Append(dtc.ColumnName)
                sbuild.Append(" ")
                Select Case compType
                    Case XCOMP.XCOMP_EQ
                        sbuild.Append("=")
                    Case XCOMP.XCOMP_GE
                        sbuild.Append(">=")
                    Case XCOMP.XCOMP_GT
                        sbuild.Append(">")
                    Case XCOMP.XCOMP_LE
                        sbuild.Append("<=")
                    Case XCOMP.XCOMP_LT
                        sbuild.Append("<")
                    Case XCOMP.XCOMP_NE
                        sbuild.Append("<>")
                End Select
                sbuild.Append(" ")
                sbuild.Append("'")
                sbuild.Append(Convert.ToString(varSval).Replace("'", "''"))
                sbuild.Append("'")

                arydatarow = _tblarryDB.Select(sbuild.ToString, strOrder)
                If arydatarow Is Nothing OrElse arydatarow.Length = 0 Then Return result
                ' Matches are visited in the requested sort order, not in row order. With
                ' descending order, the result is the largest matching value at or after the
                ' start, not the nearest row. The start is compared with the table position
                ' shifted by _rowLB, and the returned value is shifted the same way.
                For Each dtrowTarget In arydatarow
                    ' IndexOf yields the row's table position. Example: a Decimal column with
                    ' _rowLB 1 holding 1, 3, 2 and Find(2, c, 2, ascending, XCOMP_GE) visits value
                    ' 2 at position 2 first, and 2 + 1 = 3 >= 2 returns 3.
                    iRowIndex = _tblarryDB.Rows.IndexOf(dtrowTarget)
                    If iRowIndex + _rowLB >= iRowStart Then
                        result = iRowIndex + _rowLB
                        Exit For
                    End If
                Next

                Return result
            Catch ex As Exception
                Throw
            Finally
                If sbuild IsNot Nothing Then
                    sbuild.Clear()
                    sbuild = Nothing
                End If
            End Try
        End Function

        ''' <summary>
        ''' QuickSort writes its sort expression to this view; when it is Nothing, QuickSort uses
        ''' the table's DefaultView and stores it here.
        ''' </summary>
        Public Property BindingDataView() As DataView
            Set(ByVal Value As DataView)
                _dvTable = Value
            End Set
            Get
                Return _dvTable
            End Get
        End Property


        ''' <summary>
        ''' QuickSort does nothing unless this is True; it starts as False.
        ''' </summary>
        Public Property AllowSort() As Boolean
            Set(ByVal Value As Boolean)
                _AllowSort = Value
            End Set
            Get
                Return _AllowSort
            End Get
        End Property

        Protected _AllowSort As Boolean = False

        Private _dvTable As DataView

        'ColumnLB を減算してソート対象の場所を捜す
        Public Sub QuickSort(ByVal iRowStart As Integer, ByVal iRowEnd As Integer, ByVal ParamArray pp() As Object)
            ' Sorts the view only, so table row positions used by Value, Find and the row methods
            ' do not change. pp holds triples of bound-shifted column index, direction (0
            ' ascending, 1 descending) and XTYPE, and the first triple is the primary sort key.
            Try
                If Not _AllowSort Then Exit Sub

                If _dvTable Is Nothing Then
                    If _tblarryDB Is Nothing Then
                        Exit Sub
                    End If
                    _dvTable = _tblarryDB.DefaultView
                End If

                '必要なパラメータは3の倍数
                Dim cCount As Integer = CInt(Int(pp.Length / 3))

                If cCount <= 0 Then
                    Throw New ArgumentException("QuickSortに必要なパラメータが設定されていません。")
                End If

                Dim iColumnC As Integer
                Dim iColumnK As Integer
                Dim sortorder As Integer
                Dim strTemp As String
                Dim strSort As String = String.Empty
                Dim strColumnName As String
                For i As Integer = 0 To cCount - 1
                    iColumnC = pp(i * 3)
                    iColumnK = pp((i * 3) + 1)
                    sortorder = pp((i * 3) + 2)
                    strTemp = String.Empty
                    ' Column indices outside the valid range are skipped without error.
                    If iColumnC >= _colLB AndAlso iColumnC - _colLB < _tblarryDB.Columns.Count Then
                        ' The view compares by the column's type, so a sort type other than the
                        ' column's (an untyped column holds text) types the column first, which
                        ' replaces the table as DefaultColumnType does.
                        If sortorder <> XTYPE.XTYPE_DEFAULT AndAlso sortorder <> DefaultColumnType(iColumnC) AndAlso (DefaultColumnType(iColumnC) <> XTYPE.XTYPE_DEFAULT OrElse sortorder <> XTYPE.XTYPE_STRING) Then
                            DefaultColumnType(iColumnC) = sortorder
                            ' DefaultColumnType already moves a view that was on the old table;
                            ' this replaces a view that points at any other table, such as one set
                            ' through BindingDataView, with the current table's DefaultView.
                            If _dvTable.Table IsNot _tblarryDB Then _dvTable = _tblarryDB.DefaultView
                        End If
                        strColumnName = _tblarryDB.Columns(iColumnC - _colLB).ColumnName

                        strTemp = strTemp & strColumnName
                        ' Any direction other than 0 or 1 drops that column from the sort.
                        Select Case iColumnK
                            Case 0
                                strTemp = strTemp & " ASC"
                            Case 1
                                strTemp = strTemp & " DESC"
                            Case Else
                                strTemp = String.Empty
                                Continue For
                        End Select


                        If Not [String].IsNullOrEmpty(strTemp) Then
                            If [String].IsNullOrEmpty(strSort) Then
                                strSort = strSort & strTemp
                            Else
                                strSort = [String].Concat(strSort, ", ", strTemp)
                            End If
                        End If

                    End If
                Next

                ' Example: with _colLB 1 and auto-named columns, pp = (2, 1, XTYPE_DEFAULT, 1, 0,
                ' XTYPE_DEFAULT) sets "Column2 DESC, Column1 ASC". If every triple was skipped,
                ' the empty string clears any earlier sort.
                _dvTable.Sort = strSort

                Exit Sub
            Catch ex As Exception
                Throw
            End Try
        End Sub

        ''' <summary>
        ''' Computed from the live counts, not the stored upper bounds: rows give Rows.Count - 1 +
        ''' _rowLB, so 5 rows from _rowLB 1 give 5, and no rows give -1. An empty column set gives
        ''' _colLB - 1. Before ReDim both dimensions return -1.
        ''' </summary>
        Public ReadOnly Property UpperBound(ByVal nDim As Int16) As Integer
            Get
                If _arryDBObj Is Nothing Then Return (-1)

                If _tblarryDB Is Nothing Then Return (-1)

                Dim ubound As Integer
                Select Case nDim
                    Case 1
                        If _tblarryDB.Rows.Count = 0 Then Return -1

                        ubound = _tblarryDB.Rows.Count - 1 + _rowLB
                    Case 2
                        ubound = _tblarryDB.Columns.Count - 1 + _colLB
                    Case Else
                        Throw New ArgumentException("引数が有効な値ではありません。有効な値は1か2です。")
                End Select

                Return ubound
            End Get
        End Property

        ''' <summary>
        ''' Same result as LowerBound for the same dimension.
        ''' </summary>
        Public ReadOnly Property LowBound(ByVal nDim As Int16) As Integer
            Get
                Return LowerBound(nDim)
            End Get
        End Property

        ''' <summary>
        ''' Returns the stored lower bounds, or -1 before ReDim; the row bound is also -1 after
        ''' DeleteRows empties the table.
        ''' </summary>
        Public ReadOnly Property LowerBound(ByVal nDim As Int16) As Integer
            Get
                If _arryDBObj Is Nothing Then Return (-1)

                If _tblarryDB Is Nothing Then Return (-1)

                Dim bound As Integer
                Select Case nDim
                    Case 1
                        bound = _rowLB
                    Case 2
                        bound = _colLB
                    Case Else
                        Throw New ArgumentException("引数が有効な値ではありません。有効な値は1か2です。")
                End Select

                Return bound
            End Get
        End Property

        '------------------------------------------------------------------------------
        '   機　能：指定した列の値の種類を設定・取得する。
        '   備　考：
        '------------------------------------------------------------------------------
        Public Property DefaultColumnType(ByVal iColumn As Integer) As XTYPE
            Set(ByVal value As XTYPE)
                ' Retypes one column in both tables and records the code in _lstType. A
                ' DataColumn's DataType cannot be changed once its table holds data, so with rows
                ' present both tables are cloned, the clone's column is retyped, the rows are
                ' imported and the clone replaces the original. The old table is then cleared, so
                ' references to it taken from DataSource end up empty.
                Dim dtc As DataColumn
                Dim dtc2 As DataColumn
                Dim tblcloneTarget As DataTable = Nothing
                Dim tblcloneTarget2 As DataTable = Nothing

                If _tblarryDB Is Nothing Then
                    Throw New ArgumentNullException("XArrayDBのDataSource")
                End If

                If _tblarryDB.Columns.Count = 0 Then
                    Throw New ArgumentException("列が存在しません。")
                End If
                If iColumn < _colLB OrElse _tblarryDB.Columns.Count <= iColumn - _colLB Then
                    Throw New ArgumentOutOfRangeException("列Index", "有効な範囲にありません。")
                End If

                '純粋に列のDataTypeの設定が目的なので、行データが存在しない場合は問答無用で設定。
                If _tblarryDB.Rows.Count = 0 Then
                    ' With no rows the columns are changed in place, so the table object and any
                    ' views on it stay the same.
                    dtc = _tblarryDB.Columns(iColumn - _colLB)
                    dtc2 = _tblarryDB2.Columns(iColumn - _colLB)
                Else
                    '通常に_tblarryDBが行が入っていっていた場合は、Cloneしたテーブルに
                    'インポートしながらコンバートする事で、エラーを起こさない変換を行う
                    tblcloneTarget = _tblarryDB.Clone

                    dtc = tblcloneTarget.Columns(iColumn - _colLB)

                    tblcloneTarget2 = _tblarryDB2.Clone

                    dtc2 = tblcloneTarget2.Columns(iColumn - _colLB)
                End If

                If _lstType Is Nothing = False Then
                    ' The trailing slot from ReDim lets this accept every column position; with 3
                    ' columns Count - 1 is 3, so positions 0 to 2 are written.
                    If _lstType.Count - 1 > iColumn - _colLB Then
                        _lstType(iColumn - _colLB) = value
                    End If
                End If

                Select Case value
                    Case XTYPE.XTYPE_BOOLEAN
                        dtc.DataType = GetType(Boolean)
                        dtc2.DataType = GetType(Boolean)
                    Case XTYPE.XTYPE_BYTE
                        dtc.DataType = GetType(Byte)
                        dtc2.DataType = GetType(Byte)
                    Case XTYPE.XTYPE_CURRENCY
                        ' Currency, integer, long, double and single columns become nullable and
                        ' get a String counterpart in _tblarryDB2; the other listed types use the
                        ' same type in both tables, and any other code falls back to String.
                        dtc.DataType = GetType(Decimal)
                        dtc.AllowDBNull = True
                        dtc2.DataType = GetType(String)
                    Case XTYPE.XTYPE_DATE
                        dtc.DataType = GetType(DateTime)
                        dtc2.DataType = GetType(DateTime)
                    Case XTYPE.XTYPE_INTEGER
                        dtc.DataType = GetType(Short)
                        dtc.AllowDBNull = True
                        dtc2.DataType = GetType(String)
                    Case XTYPE.XTYPE_LONG
                        dtc.DataType = GetType(Int32)
                        dtc.AllowDBNull = True 'ミスが起きやすいので
                        dtc2.DataType = GetType(String)
                    Case XTYPE.XTYPE_NUMBER
                        dtc.DataType = GetType(Decimal)
                        dtc2.DataType = GetType(Decimal)
                    Case XTYPE.XTYPE_STRING
                        dtc.DataType = GetType(String)
                        dtc2.DataType = GetType(String)
                    Case XTYPE.XTYPE_STRINGCASESENSITIVE
                        ' The case-sensitive variants get the same DataType as their plain
                        ' counterparts; text comparisons follow the table's CaseSensitive setting,
                        ' not the column type.
                        dtc.DataType = GetType(String)
                        dtc2.DataType = GetType(String)
                    Case XTYPE.XTYPE_SYMBOL
                        dtc.DataType = GetType(Byte())
                        dtc2.DataType = GetType(Byte())
                    Case XTYPE.XTYPE_SYMBOLCASESENSITIVE
                        dtc.DataType = GetType(Byte())
                        dtc2.DataType = GetType(Byte())
                    Case XTYPE.XTYPE_DOUBLE
                        dtc.DataType = GetType(Double)
                        dtc.AllowDBNull = True
                        dtc2.DataType = GetType(String)
                    Case XTYPE.XTYPE_SINGLE
                        dtc.DataType = GetType(Single)
                        dtc.AllowDBNull = True
                        dtc2.DataType = GetType(String)
                    Case Else
                        '一番軽いStringに変換してしまう
                        dtc.DataType = GetType(String)
                        dtc2.DataType = GetType(String)
                End Select

                If Not tblcloneTarget Is Nothing Then
                    For Each o As Object In _tblarryDB.Rows
                        ' ImportRow copies each row into the retyped clone, which holds the
                        ' column's values in the new type.
                        tblcloneTarget.ImportRow(DirectCast(o, System.Data.DataRow))
                    Next
                    ' A sort set on the old table's view is carried to the clone's DefaultView so
                    ' an earlier QuickSort order remains, and a cached _dtview on the old table is
                    ' discarded.
                    If _dvTable IsNot Nothing AndAlso _dvTable.Table Is _tblarryDB Then
                        tblcloneTarget.DefaultView.Sort = _dvTable.Sort
                        _dvTable = tblcloneTarget.DefaultView
                    End If
                    If Me._dtview IsNot Nothing AndAlso Me._dtview.Table Is _tblarryDB Then Me._dtview = Nothing
                    _tblarryDB.Clear()
                    _tblarryDB = tblcloneTarget
                End If
                If Not tblcloneTarget2 Is Nothing Then
                    For Each o As Object In _tblarryDB2.Rows
                        tblcloneTarget2.ImportRow(DirectCast(o, System.Data.DataRow))
                    Next
                    _tblarryDB2.Clear()
                    _tblarryDB2 = tblcloneTarget2
                End If
            End Set
            Get
                ' Returns the code recorded in _lstType, which is 0 for every column until
                ' DefaultColumnType sets one after the last ReDim. Only when no type list exists
                ' is the code derived from the column's DataType, using the same numbers GetValue
                ' switches on.
                Dim val As Integer = 0
                If _tblarryDB Is Nothing Then
                    Throw New ArgumentNullException("XArrayDBのDataSource")
                End If

                If _tblarryDB.Columns.Count = 0 Then
                    Throw New ArgumentException("列が存在しません。")
                End If
                If iColumn < _colLB OrElse _tblarryDB.Columns.Count <= iColumn - _colLB Then
                    Throw New ArgumentOutOfRangeException("列Index", "有効な範囲にありません。")
                End If

                If _lstType Is Nothing = False Then
                    If _lstType.Count - 1 > iColumn - _colLB Then
                        val = _lstType(iColumn - _colLB)
                    Else
                        val = 0
                    End If
                    Return CType(val, XTYPE)
                End If

                Dim dttype As Type = _tblarryDB.Columns(iColumn - _colLB).DataType
                If dttype Is GetType(Boolean) Then
                    val = 1
                ElseIf dttype Is GetType(Byte) Then
                    val = 2
                ElseIf dttype Is GetType(Decimal) Then
                    val = 3
                ElseIf dttype Is GetType(DateTime) Then
                    val = 4
                ElseIf dttype Is GetType(Double) Then
                    val = 5
                ElseIf dttype Is GetType(Short) Then
                    val = 6
                ElseIf dttype Is GetType(Integer) Then
                    val = 7
                ElseIf dttype Is GetType(Single) Then
                    val = 8
                ElseIf dttype Is GetType(String) Then
                    val = 9
                ElseIf dttype Is GetType(Byte()) Then
                    val = 12
                Else
                    val = 0
                End If

                Return CType(val, XTYPE)
            End Get
        End Property

    End Class

End Namespace
