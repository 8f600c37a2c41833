' Edits and saves the rows of the DataSet_Sagyo work dataset. U040_Update writes only the changed
' U040 rows back to the database. It sends one UPDATE statement per row, built by
' GetKeihiT040Update_A001_A004_A015_M900_CommandText, inside a single OleDb transaction, and
' reports progress through an event. U041 to U043 are saved through their generated TableAdapters.
' The other methods work only on the in-memory tables U030, U031, U000 and U040 to U042: they copy
' all rows of one 設計書No to another, rename a 設計書No, read rows and lists, add a single U031 row and
' delete rows by key, and none of them touches the database. Exceptions come back as
' ApplicationException carrying the original message, and False means the table was missing or no
' row matched.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports System.Text

Imports FenleTra

Partial Public Class DataManager_Sagyo
    Inherits DataManager_Base


    ''' <summary>
    ''' 明細項目テーブル更新 UPDATE
    ''' </summary>
    ''' <param name="ds_Sagyo">更新データセット</param>
    ''' <returns>True:成功 False:失敗</returns>
    ''' <remarks>基本的に行い毎に更新する。VBAとアクセスの違い</remarks>
    Public Function U040_Update_A001_A004_A015_M900(ByVal ds_Sagyo As DataSet_Sagyo) As Boolean

        Dim adapter As DataSet_SagyoTableAdapters.U040TableAdapter
        Dim subds_Sagyo As DataSet_Sagyo
        Dim KeihiConnection As OleDbConnection
        Dim Transaction As OleDbTransaction
        Dim cmd As OleDbCommand
        Dim dr As DataSet_Sagyo.U040Row
        Dim progressCount As Integer

        Try
            adapter = New DataSet_SagyoTableAdapters.U040TableAdapter
            adapter.Connection.ConnectionString = _strConnectionString

            '変更分だけ取り出す
            subds_Sagyo = New DataSet_Sagyo
            ' GetChanges returns Nothing when the dataset has no added, modified or deleted rows,
            ' and the method then returns True without opening a connection. Otherwise the change
            ' set is used only to look up which keys changed; the values written come from the
            ' rows of ds_Sagyo.
            subds_Sagyo = CType(ds_Sagyo.GetChanges, DataSet_Sagyo)

            If subds_Sagyo IsNot Nothing Then

                ' The rows returned for keys -1 are not kept. The adapter's connection is then
                ' opened directly and a transaction is started on it, so every per-row command
                ' below runs inside that one transaction.
                adapter.GetDataBy_L000_L001_L002(-1, -1, -1)
                KeihiConnection = adapter.Connection
                KeihiConnection.Open()
                Transaction = KeihiConnection.BeginTransaction
                Try
                    adapter.Transaction = Transaction
                    ' The command from GetUpdateCommand is reused for all rows; only its
                    ' CommandText and Transaction are set again for each row.
                    cmd = GetUpdateCommand(adapter.Adapter)
                    progressCount = 0
                    ' Loops over every row of the caller's U040, not over the change set, so the
                    ' progress percentage is relative to the whole table, and deleted rows are
                    ' counted too because the counter is raised before they are skipped.
                    For Each datarow As DataRow In ds_Sagyo.U040.Rows
                        progressCount += 1
                        ' With 2,500 rows the event fires at row 1,000 with 40 and at row 2,000
                        ' with 80. A table under 1,000 rows raises no event, and 100 is raised
                        ' only when the row count is a multiple of 1,000.
                        If progressCount Mod 1000 = 0 Then
                            RaiseEvent Update_ProgressChanged(CInt((progressCount / ds_Sagyo.U040.Count) * 100))
                        End If
                        ' Field values of a Deleted row can't be read, so the row is skipped; the
                        ' deletion itself is not sent to the database by this method.
                        If datarow.RowState = DataRowState.Deleted Then Continue For
                        dr = CType(datarow, DataSet_Sagyo.U040Row)
                        ' Rows.Find needs the primary key (L000, L001, L002) to be defined on the
                        ' change-set table. A hit means the row was added or modified; unchanged
                        ' rows return Nothing and get no statement.
                        Dim rows As DataSet_Sagyo.U040Row = CType(subds_Sagyo.Tables("U040").Rows.Find(New Object() {dr.L000_設計書No, dr.L001_積算No, dr.L002_階層ID}), DataSet_Sagyo.U040Row)
                        If rows IsNot Nothing Then 'データが見つかった
                            ' Nulls are replaced with "" in the caller's own row, so after the
                            ' save these columns hold empty strings in memory as well as in the
                            ' table, and the builder never receives Nothing.
                            If dr.IsA001_明細IDNull Then dr.A001_明細ID = ""
                            If dr.IsA004_ユーザーIDNull Then dr.A004_ユーザーID = ""
                            If dr.IsA015_キーワード_経費明細_最低制限価格_調整変数Null Then dr.A015_キーワード_経費明細_最低制限価格_調整変数 = ""
                            If dr.IsM900_M_予備2Null Then dr.M900_M_予備2 = ""

                            ' The statement text is rebuilt from the row's current values for each
                            ' row; quoting and the single-row WHERE clause come from the builder.
                            cmd.CommandText = GetKeihiT040Update_A001_A004_A015_M900_CommandText("U040", dr.L000_設計書No, dr.L001_積算No, dr.L002_階層ID, dr.A001_明細ID, dr.A004_ユーザーID, dr.A015_キーワード_経費明細_最低制限価格_調整変数, dr.M900_M_予備2)
                            cmd.Transaction = Transaction
                            Dim reccnt As Integer = cmd.ExecuteNonQuery

                            ' An UPDATE that matches no row throws here, for example for a row
                            ' added in memory with no stored counterpart. That aborts the loop,
                            ' and the catch below rolls back every row already written in this
                            ' call.
                            If reccnt <= 0 Then
                                Throw New System.ApplicationException("データの書き込みができませんでした。" + vbCrLf +
                                    String.Format("テーブル名={0} ,設計書ID={1} ,積算No={2} ,明細ID={3} ,調整項目明細名={4}",
                                    "U040", dr.L000_設計書No, dr.L001_積算No, dr.L002_階層ID, dr.A011_名称))
                            End If
                        End If

                    Next
                    ' Commit runs only after every changed row has affected at least one record,
                    ' so the save is all or nothing.
                    Transaction.Commit()
                    KeihiConnection.Close()
                Catch ex As Exception
                    ' Rollback undoes every UPDATE issued in this call. The connection is closed
                    ' on both paths, so each call opens and closes it exactly once.
                    Transaction.Rollback()
                    KeihiConnection.Close()
                    ' The outer handler catches this again and wraps it once more, keeping the first
                    ' error text as the message.
                    Throw New System.ApplicationException(ex.Message, ex)
                End Try

            End If

            ' AcceptChanges is never called here, so even after a successful commit the rows keep
            ' their Added or Modified state. False is never returned; every failure surfaces as an
            ' exception.
            Return True
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' 明細項目テーブル更新 UPDATE SQLコマンドの作成
    ''' </summary>
    ''' <param name="TableName">テーブル名</param>
    ''' <param name="L000">本見積、概算見積、経費見積の区分</param>
    ''' <param name="L001">積算No</param>
    ''' <param name="L002">階層ID</param>
    ''' <param name="A050">目標数量文字</param>
    ''' <param name="A051">目標単位</param>
    ''' <param name="A052">数量計算書の号番号</param>
    ''' <param name="A053">数量計算書の行番号</param>
    ''' <returns>SQLコマンド文字列</returns>
    Friend Function GetKeihiT040UpdateCommandText(ByVal TableName As String, ByVal L000 As Integer, ByVal L001 As Integer, ByVal L002 As Integer,
                                                  ByVal A050 As String, ByVal A051 As String, ByVal A052 As String, ByVal A053 As String,
                                                  ByVal C050 As Nullable(Of Decimal), ByVal C051 As Nullable(Of Decimal), ByVal C052 As Nullable(Of Decimal), ByVal C053 As Nullable(Of Decimal),
                                                  ByVal I050 As Nullable(Of Short), ByVal I051 As Nullable(Of Short), ByVal I052 As Nullable(Of Short), ByVal I053 As Nullable(Of Short), ByVal I054 As Nullable(Of Short), ByVal I055 As Nullable(Of Short),
                                                  ByVal C060 As Nullable(Of Decimal), ByVal C061 As Nullable(Of Decimal), ByVal C062 As Nullable(Of Decimal), ByVal C063 As Nullable(Of Decimal), ByVal C064 As Nullable(Of Decimal), ByVal C065 As Nullable(Of Decimal),
                                                  ByVal S010 As Nullable(Of Single), ByVal S030 As Nullable(Of Single), ByVal S031 As Nullable(Of Single), ByVal S032 As Nullable(Of Single), ByVal S033 As Nullable(Of Single), ByVal S034 As Nullable(Of Single), ByVal S035 As Nullable(Of Single), ByVal S036 As Nullable(Of Single), ByVal S037 As Nullable(Of Single), ByVal S038 As Nullable(Of Single), ByVal S039 As Nullable(Of Single),
                                                  ByVal M900 As String) As String


        '        A050 = 目標数量文字
        '        A051 = 目標単位
        '        A052 = 数量計算書の号番号
        '        A053 = 数量計算書の行番号

        '表更新
        Dim sb As New StringBuilder
        ' The table name is appended exactly as given, so the caller decides which table the
        ' statement targets.
        sb.Append("UPDATE ") : sb.Append(TableName)
        'SQL文字列エスケープ
        Dim SkString As New FenleTra.Common.ObraNex.DalviLin
        ' M900 is passed through SQL文字列エスケープ once here and then used as it is. The four A05x
        ' strings are passed through it inline only when they are non-empty, and a null or empty
        ' string becomes ''.
        M900 = SkString.SQL文字列エスケープ(M900)

        ' A numeric argument without a value becomes the bare literal NULL; otherwise its boxed
        ' value is formatted by String.Format with the current culture. For example, C050 = 12.5D
        ' and C051 = Nothing give "C050 =  12.5" and "C051 =  NULL". Placeholders {0} to {31} must
        ' stay in step with the argument list, so a new column needs both a placeholder and an
        ' argument.
        sb.Append(String.Format(" SET " &
                                "A050 = '{0}' " &
                                "  , A051 = '{1}' " &
                                "  , A052 = '{2}' " &
                                "  , A053 = '{3}' " &
                                "  , C050 =  {4}  " &
                                "  , C051 =  {5}  " &
                                "  , C052 =  {6}  " &
                                "  , C053 =  {7}  " &
                                "  , I050 =  {8}  " &
                                "  , I051 =  {9}  " &
                                "  , I052 =  {10}  " &
                                "  , I053 =  {11}  " &
                                "  , I054 =  {12}  " &
                                "  , I055 =  {13}  " &
                                "  , C060 =  {14}  " &
                                "  , C061 =  {15}  " &
                                "  , C062 =  {16}  " &
                                "  , C063 =  {17}  " &
                                "  , C064 =  {18}  " &
                                "  , C065 =  {19}  " &
                                "  , S010 =  {20}  " &
                                "  , S030 =  {21}  " &
                                "  , S031 =  {22}  " &
                                "  , S032 =  {23}  " &
                                "  , S033 =  {24}  " &
                                "  , S034 =  {25}  " &
                                "  , S035 =  {26}  " &
                                "  , S036 =  {27}  " &
                                "  , S037 =  {28}  " &
                                "  , S038 =  {29}  " &
                                "  , S039 =  {30}  " &
                                "  , M900 = '{31}' ",
                                If(String.IsNullOrEmpty(A050), "", SkString.SQL文字列エスケープ(A050)),
                                If(String.IsNullOrEmpty(A051), "", SkString.SQL文字列エスケープ(A051)),
                                If(String.IsNullOrEmpty(A052), "", SkString.SQL文字列エスケープ(A052)),
                                If(String.IsNullOrEmpty(A053), "", SkString.SQL文字列エスケープ(A053)),
                                If(Nullable.Equals(C050, Nothing), "NULL", C050.Value),
                                If(Nullable.Equals(C051, Nothing), "NULL", C051.Value),
                                If(Nullable.Equals(C052, Nothing), "NULL", C052.Value),
                                If(Nullable.Equals(C053, Nothing), "NULL", C053.Value),
                                If(Nullable.Equals(I050, Nothing), "NULL", I050.Value),
                                If(Nullable.Equals(I051, Nothing), "NULL", I051.Value),
                                If(Nullable.Equals(I052, Nothing), "NULL", I052.Value),
                                If(Nullable.Equals(I053, Nothing), "NULL", I053.Value),
                                If(Nullable.Equals(I054, Nothing), "NULL", I054.Value),
                                If(Nullable.Equals(I055, Nothing), "NULL", I055.Value),
                                If(Nullable.Equals(C060, Nothing), "NULL", C060.Value),
                                If(Nullable.Equals(C061, Nothing), "NULL", C061.Value),
                                If(Nullable.Equals(C062, Nothing), "NULL", C062.Value),
                                If(Nullable.Equals(C063, Nothing), "NULL", C063.Value),
                                If(Nullable.Equals(C064, Nothing), "NULL", C064.Value),
                                If(Nullable.Equals(C065, Nothing), "NULL", C065.Value),
                                If(Nullable.Equals(S010, Nothing), "NULL", S010.Value),
                                If(Nullable.Equals(S030, Nothing), "NULL", S030.Value),
                                If(Nullable.Equals(S031, Nothing), "NULL", S031.Value),
                                If(Nullable.Equals(S032, Nothing), "NULL", S032.Value),
                                If(Nullable.Equals(S033, Nothing), "NULL", S033.Value),
                                If(Nullable.Equals(S034, Nothing), "NULL", S034.Value),
                                If(Nullable.Equals(S035, Nothing), "NULL", S035.Value),
                                If(Nullable.Equals(S036, Nothing), "NULL", S036.Value),
                                If(Nullable.Equals(S037, Nothing), "NULL", S037.Value),
                                If(Nullable.Equals(S038, Nothing), "NULL", S038.Value),
                                If(Nullable.Equals(S039, Nothing), "NULL", S039.Value),
                                If(String.IsNullOrEmpty(M900), "", M900)
                                ))

        ' The WHERE clause targets one row by its composite key. L000 = 1, L001 = 2 and L002 = 3
        ' end the statement with "WHERE L000 = 1 AND L001 = 2 AND L002 = 3 ;".
        sb.Append(String.Format(" WHERE L000 = {0} AND L001 = {1} AND L002 = {2} ;",
                               L000, L001, L002))

        Return sb.ToString
    End Function

    ''' <summary>
    ''' 明細項目テーブル更新 UPDATE SQLコマンドの作成
    ''' </summary>
    ''' <param name="TableName">テーブル名</param>
    ''' <param name="L000">本見積、概算見積、経費見積の区分</param>
    ''' <param name="L001">積算No</param>
    ''' <param name="L002">階層ID</param>
    ''' <returns>SQLコマンド文字列</returns>
    ''' <remarks>基本的に行い毎に更新する。VBAとアクセスの違い</remarks>
    Friend Function GetKeihiT040Update_A001_A004_A015_M900_CommandText(ByVal TableName As String, ByVal L000 As Integer, ByVal L001 As Integer, ByVal L002 As Integer,
                                                                      ByVal A001 As String, ByVal A004 As String, ByVal A015 As String, ByVal M900 As String) As String
        ' Sets only four string columns and has no NULL path: a Nothing or empty value is written
        ' as ''. U040_Update blanks null columns before calling, so it always passes strings.
        Dim sb As New StringBuilder

        '        A001 = 明細ID
        '        A004 = ユーザーID
        '        A015 = キーワード_経費明細（最低制限価格、調整変数）
        '        M900 = 仮発注文章

        '表更新
        sb.Append("UPDATE ") : sb.Append(TableName)
        'SQL文字列エスケープ
        Dim SkString As New FenleTra.Common.ObraNex.DalviLin
        ' A015 and M900 are passed through SQL文字列エスケープ here, and A001 and A004 inline below, so
        ' each value passes through it exactly once before it is quoted.
        A015 = SkString.SQL文字列エスケープ(A015)
        M900 = SkString.SQL文字列エスケープ(M900)
        ' An empty A004 produces "A004 = ''". The column list here must match what U040_Update
        ' blanks beforehand.
        sb.Append(String.Format(" SET " &
                                "A001 = '{0}' " &
                                "  , A004 = '{1}' " &
                                "  , A015 = '{2}' " &
                                "  , M900 = '{3}'",
                                If(String.IsNullOrEmpty(A001), "", SkString.SQL文字列エスケープ(A001)),
                                If(String.IsNullOrEmpty(A004), "", SkString.SQL文字列エスケープ(A004)),
                                If(String.IsNullOrEmpty(A015), "", A015),
                                If(String.IsNullOrEmpty(M900), "", M900)
                                ))

        sb.Append(String.Format(" WHERE L000 = {0} AND L001 = {1} AND L002 = {2} ;",
                               L000, L001, L002))

        Return sb.ToString

    End Function


    ''' <summary>
    ''' 調整項目テーブル U041 更新
    ''' </summary>
    ''' <param name="ds_Sagyo">データセットSagyo</param>
    ''' <returns>True:成功 False:失敗</returns>
    Public Function U041_Update(ByVal ds_Sagyo As DataSet_Sagyo) As Boolean
        Try
            ' TableAdapter.Update sends each Added, Modified and Deleted row of U041 through the
            ' adapter's own commands and, as a DataAdapter does by default, accepts the changes of
            ' the rows it saved. No transaction is used, so if a row fails, the rows before it
            ' stay saved.
            Dim adapter As New DataSet_SagyoTableAdapters.U041TableAdapter
            adapter.Connection.ConnectionString = _strConnectionString
            adapter.Update(ds_Sagyo.U041)

            Return True
        Catch ex As Exception
            ' Only the message is kept; the original exception is not attached as InnerException,
            ' unlike in U040_Update.
            Throw New System.ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' 調整項目明細テーブル U042 更新
    ''' </summary>
    ''' <param name="ds_Sagyo">データセットSagyo</param>
    ''' <returns>True:成功 False:失敗</returns>
    Public Function U042_Update(ByVal ds_Sagyo As DataSet_Sagyo) As Boolean
        Try
            ' Same pattern as U041_Update, applied to U042.
            Dim adapter As New DataSet_SagyoTableAdapters.U042TableAdapter
            adapter.Connection.ConnectionString = _strConnectionString
            adapter.Update(ds_Sagyo.U042)

            Return True
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' 調整項目列タイトルテーブル U043 更新
    ''' </summary>
    ''' <param name="ds_Sagyo">データセットSagyo</param>
    ''' <returns>True:成功 False:失敗</returns>
    Public Function U043_Update(ByVal ds_Sagyo As DataSet_Sagyo) As Boolean
        Try
            ' Same pattern as U041_Update, applied to U043.
            Dim adapter As New DataSet_SagyoTableAdapters.U043TableAdapter
            adapter.Connection.ConnectionString = _strConnectionString
            adapter.Update(ds_Sagyo.U043)

            Return True
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try

    End Function

#Region "積算率テーブル U030を追加・更新・抽出"

    ''' <summary>
    ''' 頭数量テーブル U030　を追加
    ''' </summary>
    ''' <param name="ds_Sagyo">データセットSagyo</param>
    ''' <param name="From_L000">追加元設計書No</param>
    ''' <param name="To_L000">追加先設計書No</param>
    ''' <returns>True:成功 False:失敗</returns>
    Public Function AddNew_U030_From_L000_To_L000(ByVal ds_Sagyo As DataSet_Sagyo, ByVal From_L000 As Integer, ByVal To_L000 As Integer) As Boolean

        Try
            '        L000 = 設計書No
            If ds_Sagyo.U030 Is Nothing Then Return False

            ' The query is deferred, so lst.Count and each lst(pos) scan the table again. The
            ' copies get To_L000, so when To_L000 differs from From_L000 they don't match the
            ' filter, and pos still points at the pos-th source row while the loop bound is fixed
            ' at the start.
            Dim lst = From _row In ds_Sagyo.U030 Where
                             _row.L000_設計書No = From_L000
            Select _row
            If lst.Count > 0 Then '追加するデーターがある
                Dim dr As DataRow
                For pos As Integer = 0 To lst.Count - 1
                    If lst(pos) IsNot Nothing Then
                        dr = ds_Sagyo.U030.NewRow
                        ' Every column is copied by ordinal, including the key columns other than
                        ' L000. A source row with L000 = 5 copied with To_L000 = 8 becomes a new
                        ' row keyed 8 with the source's remaining values.
                        For Each column As DataColumn In ds_Sagyo.U030.Columns
                            dr.Item(column.Ordinal) = lst(pos).Item(column.Ordinal)
                        Next
                        dr(ds_Sagyo.U030.L000_設計書NoColumn.ColumnName) = To_L000
                        ' Rows.Add gives the copy the Added state; it reaches the database only
                        ' through a later update of U030.
                        ds_Sagyo.U030.Rows.Add(dr)
                    End If
                Next
                Return True
            Else
                ' No row holds From_L000, so the table is left unchanged.
                Return False
            End If

        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' 頭数量テーブル U030 を削除
    ''' </summary>
    ''' <param name="ds_Sagyo">データセットSagyo</param>
    ''' <param name="L000">設計書No</param>
    ''' <returns>True:成功 False:失敗</returns>
    Public Function Delete_U030_L000(ByVal ds_Sagyo As DataSet_Sagyo, ByVal L000 As Integer) As Boolean
        Try
            '        L000 = 設計書No
            If ds_Sagyo.U030 Is Nothing Then Return False

            ' ToList collects the matches before any Delete, so deleting can't disturb the query.
            ' Delete removes an Added row outright and marks other rows Deleted for a later
            ' update.
            Dim lst = (From _row In ds_Sagyo.U030 Where
                        _row.L000_設計書No = L000
                            Select _row).ToList
            If lst.Count > 0 Then '削除するデーターがある
                For pos As Integer = 0 To lst.Count - 1
                    If lst(pos) IsNot Nothing Then
                        lst(pos).Delete()
                    End If
                Next
                Return True
            Else
                ' Unlike the U000 and U040 to U042 delete methods, this one returns False when
                ' nothing matched.
                Return False
            End If


        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' 積算率テーブル U030を更新 設計書Ｎｏの書き換え
    ''' </summary>
    ''' <param name="ds_Sagyo">データセットSagyo</param>
    ''' <param name="From_L000">更新元設計書No</param>
    ''' <param name="To_L000">更新先設計書No</param>
    ''' <returns>True:成功 False:失敗</returns>
    Public Function Update_U030_From_L000_To_L000(ByVal ds_Sagyo As DataSet_Sagyo, ByVal From_L000 As Integer, ByVal To_L000 As Integer) As Boolean

        Try
            '        L000 = 設計書No
            If ds_Sagyo.U030 Is Nothing Then Return False

            ' Rows are changed while the deferred query is being enumerated. Only field values
            ' change, not the table's row collection, and a renamed row no longer matches
            ' From_L000 unless both numbers are equal.
            Dim lst = From _row In ds_Sagyo.U030 Where
                            _row.L000_設計書No = From_L000
                         Select _row
            If lst.Count > 0 Then '設計書NOの書き換えが必要
                For Each row In lst
                    If row IsNot Nothing Then
                        ' Changing this key column leaves the row Modified, or Added if it was
                        ' new, so the next save of U030 writes the new 設計書No.
                        row.L000_設計書No = To_L000
                    End If
                Next
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' 積算率テーブル U030を取得
    ''' </summary>
    ''' <param name="ds_Sagyo">データセットSagyo</param>
    ''' <param name="dr_U030">積算率テーブル U030行</param>
    ''' <param name="L000">設計書No</param>
    ''' <returns>True:成功 False:失敗</returns>
    Public Function GetRow_U030_L000(ByVal ds_Sagyo As DataSet_Sagyo, ByRef dr_U030 As DataSet_Sagyo.U030Row, ByVal L000 As Integer) As Boolean

        Try
            '        L000 = 設計書No
            If ds_Sagyo.U030 Is Nothing Then Return False

            Dim lst = From _row In ds_Sagyo.U030 Where
                            _row.L000_設計書No = L000
                         Select _row
            If lst.Count > 0 Then
                ' Only the first match in table order is returned; when the result is False,
                ' dr_U030 is left as the caller passed it.
                dr_U030 = lst.FirstOrDefault
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' 積算率テーブル U030List取得
    ''' </summary>
    ''' <param name="ds_Sagyo">データセットSagyo</param>
    ''' <param name="lstU030">積算率テーブル U030行List</param>
    ''' <returns>True:成功 False:失敗</returns>
    Public Function GetList_U030(ByVal ds_Sagyo As DataSet_Sagyo, ByRef lstU030 As List(Of DataSet_Sagyo.U030Row)) As Boolean

        Try
            '        L000 = 設計書No
            If ds_Sagyo.U030 Is Nothing Then Return False

            ' Rows with a 設計書No of zero or less are left out. The caller must pass an existing
            ' list, and rows are appended to whatever it already holds, so calling twice with the
            ' same list duplicates entries.
            Dim lst = From _row In ds_Sagyo.U030 Where
                            _row.L000_設計書No > 0
                         Select _row
            If lst.Count > 0 Then
                For Each row In lst
                    If row IsNot Nothing Then
                        lstU030.Add(row)
                    End If
                Next
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' 積算率テーブル U030List取得
    ''' </summary>
    ''' <param name="ds_Sagyo">データセットSagyo</param>
    ''' <param name="lstU030">積算率テーブル U030行List</param>
    ''' <param name="L000">設計書No</param>
    ''' <returns>True:成功 False:失敗</returns>
    Public Function GetList_U030_L000(ByVal ds_Sagyo As DataSet_Sagyo, ByRef lstU030 As List(Of DataSet_Sagyo.U030Row),
                                      ByVal L000 As Integer) As Boolean

        Try
            '        L000 = 設計書No
            If ds_Sagyo.U030 Is Nothing Then Return False

            ' Same as GetList_U030 but filtered to a single 設計書No; matching rows are appended to
            ' the caller's list, which is never cleared.
            Dim lst = From _row In ds_Sagyo.U030 Where
                            _row.L000_設計書No = L000
                         Select _row
            If lst.Count > 0 Then
                For Each row In lst
                    If row IsNot Nothing Then
                        lstU030.Add(row)
                    End If
                Next
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try

    End Function


#End Region

#Region "調整項目テーブル U031を追加・更新"

    ''' <summary>
    ''' U031 を別の設計書にコピー
    ''' </summary>
    ''' <param name="ds_Sagyo">データセットSagyo</param>
    ''' <param name="From_L000">From_設計書No</param>
    ''' <param name="To_L000">To_設計書No</param>
    ''' <returns>True:成功 False:失敗</returns>
    Public Function AddNew_U031_From_L000_To_L000(ByVal ds_Sagyo As DataSet_Sagyo, ByVal From_L000 As Integer, ByVal To_L000 As Integer) As Boolean

        Try
            '        L000 = 設計書No
            If ds_Sagyo.U031 Is Nothing Then Return False

            ' Same copy pattern as AddNew_U030_From_L000_To_L000: a deferred query, a copy of
            ' every column by ordinal, then only L000 replaced by To_L000.
            Dim lst = From _row In ds_Sagyo.U031 Where
                             _row.L000_設計書No = From_L000
            Select _row
            If lst.Count > 0 Then '探しているデーターがある
                Dim dr As DataRow
                For pos As Integer = 0 To lst.Count - 1
                    If lst(pos) IsNot Nothing Then
                        dr = ds_Sagyo.U031.NewRow
                        For Each column As DataColumn In ds_Sagyo.U031.Columns
                            dr.Item(column.Ordinal) = lst(pos).Item(column.Ordinal)
                        Next
                        dr(ds_Sagyo.U031.L000_設計書NoColumn.ColumnName) = To_L000
                        ds_Sagyo.U031.Rows.Add(dr)
                    End If
                Next
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' U031 行　新規追加
    ''' </summary>
    ''' <param name="ds_Sagyo">データセットSagyo</param>
    ''' <param name="L000">設計書No</param>
    ''' <param name="L001">積算No</param>
    ''' <returns>True:成功 False:失敗</returns>
    Public Function AddNew_U031_L000_L001(ByVal ds_Sagyo As DataSet_Sagyo, ByVal L000 As Integer, ByVal L001 As Integer) As Boolean
        Try
            '        L000 = 設計書No
            '        L001 = 積算No

            If ds_Sagyo.U031 Is Nothing Then Return False

            ' The RowState test comes first, and AndAlso stops there for Deleted rows, so their
            ' unreadable fields are never touched. Deleted rows don't count as duplicates, so a
            ' key deleted earlier can be added again.
            Dim lst = From _row In ds_Sagyo.U031 Where
                            _row.RowState <> DataRowState.Deleted AndAlso _row.L000_設計書No = L000 AndAlso _row.L001_積算No = L001
                                Select _row
            If lst.Count > 0 Then '同じデーターがある
                Return False
            Else
                ' Only the two key columns are set; every other column keeps the table's default
                ' value or DBNull.
                Dim newrow As DataSet_Sagyo.U031Row = CType(ds_Sagyo.U031.NewRow, DataSet_Sagyo.U031Row)
                newrow.L000_設計書No = L000
                newrow.L001_積算No = L001
                ds_Sagyo.U031.Rows.Add(newrow)
                Return True
            End If

        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function


#End Region

#Region "調整項目テーブル 削除　Delete"

    ''' <summary>
    ''' 単価根拠テーブル U000 削除
    ''' </summary>
    ''' <param name="ds_Sagyo">データセット作業項目テーブル</param>
    ''' <param name="L000">設計書A</param>
    ''' <param name="L001">積算No</param>
    ''' <returns>True:成功 False:失敗</returns>
    Public Function Delete_U000_L000_L001(ByVal ds_Sagyo As DataSet_Sagyo, ByVal L000 As Integer, ByVal L001 As Integer) As Boolean

        Try

            If ds_Sagyo.U000 Is Nothing Then Return False

            ' L001 is matched against L001_設計書階層積算No here, whereas the other tables use L001_積算No.
            ' Rows that are already Deleted are excluded, and ToList collects the matches before
            ' any Delete runs.
            Dim lst As List(Of DataSet_Sagyo.U000Row) = (From _row In ds_Sagyo.U000 Where
                        _row.RowState <> DataRowState.Deleted AndAlso _row.L000_設計書No = L000 AndAlso _row.L001_設計書階層積算No = L001).ToList

            '取得されたテーブル行をすべてdeleteする。
            If lst.Count > 0 Then '削除すべきデーターがある
                For pos As Integer = 0 To lst.Count - 1
                    If lst(pos) IsNot Nothing Then
                        lst(pos).Delete()
                    End If
                Next
            End If

            ' Returns True whether or not a row matched; False comes only from a missing U000
            ' table.
            Return True
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' 金抜設計書の 明細項目テーブル U040 削除
    ''' </summary>
    ''' <param name="ds_Sagyo">データセット作業項目テーブル</param>
    ''' <param name="L000">設計書A</param>
    ''' <param name="L001">積算No</param>
    ''' <returns>True:成功 False:失敗</returns>
    Public Function Delete_U040_L000_L001(ByVal ds_Sagyo As DataSet_Sagyo, ByVal L000 As Integer, ByVal L001 As Integer) As Boolean

        Try

            If ds_Sagyo.U040 Is Nothing Then Return False

            ' Same pattern as Delete_U000_L000_L001 for U040, keyed on L000 and L001_積算No; it
            ' returns True even when no row matched.
            Dim lst As List(Of DataSet_Sagyo.U040Row) = (From _row In ds_Sagyo.U040 Where
                        _row.RowState <> DataRowState.Deleted AndAlso _row.L000_設計書No = L000 AndAlso _row.L001_積算No = L001).ToList

            '取得されたテーブル行をすべてdeleteする。
            If lst.Count > 0 Then '削除すべきデーターがある
                For pos As Integer = 0 To lst.Count - 1
                    If lst(pos) IsNot Nothing Then
                        lst(pos).Delete()
                    End If
                Next
            End If

            Return True
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' 調整項目テーブル U041 削除
    ''' </summary>
    ''' <param name="ds_Sagyo">データセット作業項目テーブル</param>
    ''' <param name="L000">設計書A</param>
    ''' <param name="L001">積算No</param>
    ''' <returns>True:成功 False:失敗</returns>
    Public Function Delete_U041_L000_L001(ByVal ds_Sagyo As DataSet_Sagyo, ByVal L000 As Integer, ByVal L001 As Integer) As Boolean

        Try

            If ds_Sagyo.U041 Is Nothing Then Return False

            ' Same pattern for U041: matching rows that are not already Deleted are collected
            ' first, then deleted.
            Dim lst As List(Of DataSet_Sagyo.U041Row) = (From _row In ds_Sagyo.U041 Where
                        _row.RowState <> DataRowState.Deleted AndAlso _row.L000_設計書No = L000 AndAlso _row.L001_積算No = L001).ToList

            '取得されたテーブル行をすべてdeleteする。
            If lst.Count > 0 Then '削除すべきデーターがある
                For pos As Integer = 0 To lst.Count - 1
                    If lst(pos) IsNot Nothing Then
                        lst(pos).Delete()
                    End If
                Next
            End If

            Return True
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' 調整項目明細テーブル U042 削除
    ''' </summary>
    ''' <param name="ds_Sagyo">データセット</param>
    ''' <param name="L000">設計書A</param>
    ''' <param name="L001">積算No</param>
    ''' <returns>True:成功 False:失敗</returns>
    Public Function Delete_U042_L000_L001(ByVal ds_Sagyo As DataSet_Sagyo, ByVal L000 As Integer, ByVal L001 As Integer) As Boolean

        Try

            If ds_Sagyo.U042 Is Nothing Then Return False

            ' Same pattern for U042. Added rows vanish at once, while other rows stay marked
            ' Deleted until the table is saved.
            Dim lst As List(Of DataSet_Sagyo.U042Row) = (From _row In ds_Sagyo.U042 Where
                        _row.RowState <> DataRowState.Deleted AndAlso _row.L000_設計書No = L000 AndAlso _row.L001_積算No = L001).ToList

            '取得されたテーブル行をすべてdeleteする。
            If lst.Count > 0 Then '削除すべきデーターがある
                For pos As Integer = 0 To lst.Count - 1
                    If lst(pos) IsNot Nothing Then
                        lst(pos).Delete()
                    End If
                Next
            End If

            Return True
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try

    End Function

#End Region


End Class
