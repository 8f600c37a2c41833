' Provides the shared OleDb plumbing that table-specific data managers use, all driven by one
' connection string held in a public field. Reads go through SelectCommand, which fills a
' DataTable whose column names begin with the four-character database column name. Deletes run as
' direct SQL commands instead of through an adapter. Helper members build WHERE text from keyword
' lists and read a table version number from the table's comment, fetching and caching those
' comments on first use. Every database method opens and closes its own connection per call and
' rethrows errors as ApplicationException with the original message.
Imports System
Imports System.Data
Imports FenleTra


Public Class DataManager_Base

    ''' <summary>
    ''' Must be set before any method here runs; every connection, including the table-comment
    ''' lookup, is built from this value.
    ''' </summary>
    Public _strConnectionString As String
    'Modelを実行させるクラスにコネクションを持たせるのは自然なこと
    '厳密にいうとフォームクラスより下位のModelでフォームのControlを操作するのはアウトだけれどここでデータセットをConnectionを操作するのはOK
    'というか操作しないとフォームにデータを出せない。

    Public dicTableInfo As Dictionary(Of String, String)

    ''************************************************************************************
    '                           テーブルのバージョン番号を返す
    ' テーブルコメントの先頭があ数字4文字かぁる場合その数字をテーブルのバージョン番号として返す
    '************************************************************************************
    Public Function get_テーブルバージョン番号(ByVal テーブル名 As String) As Integer
        ' Table comments are fetched from the database only on the first call and kept in
        ' dicTableInfo for later calls on the same instance, so comments changed later are not
        ' seen.
        If dicTableInfo Is Nothing Then
            Dim ain As New FenleTra.Common.Access
            dicTableInfo = ain.GetTableInfo(_strConnectionString, FenleTra.Common.AccessTableZokusei.コメント)
        End If
        If dicTableInfo.ContainsKey(テーブル名) Then
            If dicTableInfo(テーブル名).Length < 4 Then
                Return 0
            Else
                Dim bansu As Integer
                ' Only the first four characters of the comment are parsed. For example, a comment
                ' starting "0012" gives 12, while one starting "Ver1" fails TryParse and gives 0.
                ' Comments shorter than four characters and tables with no entry also give 0.
                If Integer.TryParse(dicTableInfo(テーブル名).Substring(0, 4), bansu) Then
                    Return bansu
                Else
                    Return 0
                End If
            End If
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' The command builder derives the UPDATE from the adapter's SelectCommand. With SetAllValues
    ''' False, the generated SET clause covers only the columns whose values changed.
    ''' </summary>
    Friend Function GetUpdateCommand(ByVal adpter As OleDb.OleDbDataAdapter) As OleDb.OleDbCommand
        Dim cb As OleDb.OleDbCommandBuilder
        cb = New OleDb.OleDbCommandBuilder(adpter)
        cb.SetAllValues = False
        Return cb.GetUpdateCommand()
    End Function

#Region "ADO_更新系のテーブルにはDataAdapterを使用しないで処理する"

    ''' <summary>
    ''' Deletes every row whose L000 and L001 equal the given integers. The values are concatenated
    ''' as plain numbers, for example "DELETE FROM T042  WHERE L000=5 AND L001=2".
    ''' </summary>
    Protected Function ADO_DELETE_L000_L001(ByVal tableName As String, ByVal L000 As Integer, ByVal L001 As Integer) As Boolean

        '------------------------------------------
        'ワーニング　クラシックADOのCommandText="DELETE FROM <テーブル> WHERE <キー>"
        'をそのまま実行すると限られた条件でコマンドバッファ内部のエラーにより、検索に失敗する場合があった。
        'インデックスレコードの削除に時間がかかる不具合だろうか？　移動してもずっときえない
        'でも DataAdapterの場合と同じ動作になるので、特に支障が無いと判断して採用
        'DataAdapter使うならこんなことはしないが、DataSetを更新しても元に戻せないので採用しません
        '------------------------------------------
        Dim dbConnection As New OleDb.OleDbConnection
        dbConnection.ConnectionString = _strConnectionString

        Try

            '▼▼▼SQL▼▼▼SQL▼▼▼SQL▼▼▼SQL▼▼▼SQL▼▼▼SQL▼▼▼SQL▼▼▼SQL▼▼▼SQL▼▼▼SQL▼▼▼
            Dim dbComm As New OleDb.OleDbCommand
            dbComm.Connection = dbConnection
            dbComm.CommandText = " DELETE FROM " & tableName & "  WHERE L000=" & L000 & " AND L001=" & L001
            dbConnection.Open()
            dbComm.ExecuteNonQuery()
            ' The connection is closed here and again in Finally. A second Close on an
            ' OleDbConnection does nothing, so the Finally only matters when Open or
            ' ExecuteNonQuery throws.
            dbConnection.Close()
            ' Returns True whether or not any row matched; failures surface only as exceptions.
            Return True
            '▲▲▲SQL▲▲▲SQL▲▲▲SQL▲▲▲SQL▲▲▲SQL▲▲▲SQL▲▲▲SQL▲▲▲SQL▲▲▲SQL▲▲▲SQL▲▲▲

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        Finally
            dbConnection.Close()
        End Try

    End Function


    ''' <summary>
    ''' Deletes, in one statement, all rows for one L000 whose L001 is in the list. For example,
    ''' L000=5 with {1,2,3} gives "... WHERE L000=5 AND L001 IN (1,2,3)". An empty list produces "IN
    ''' ()", so callers should pass at least one value.
    ''' </summary>
    Protected Function ADO_DELETE_L000_L001_IN(ByVal tableName As String, ByVal L000 As Integer, ByVal lstL001 As List(Of Integer)) As Boolean

        'ただし、これも回数が多いと例外が発生する
        '30回に１度例外が発生する場合がある。　ー＞　アクセスデータブで不安定動作と判定　標準＊窓ｘをエクスポートしてインポートして復帰
        'ー＞　この方法ではトランザクションを使用できず、１件づつの改修情報でやる場合性能が問題
        'ー＞　この為２０６６３列をNULLに更新してから削除すると例外は発生しない
        '▼改修内容１　2019 09/20
        '
        '上記メモの対策として、更新時に全ての列をNULLに更新せず、キー以外をセットした状態で削除を実行すると問題ないことが判明

        Dim dbConnection As New OleDb.OleDbConnection
        dbConnection.ConnectionString = _strConnectionString

        Try

            '▼▼▼SQL▼▼▼SQL▼▼▼SQL▼▼▼SQL▼▼▼SQL▼▼▼SQL▼▼▼SQL▼▼▼SQL▼▼▼SQL▼▼▼SQL▼▼▼
            Dim dbComm As New OleDb.OleDbCommand
            dbComm.Connection = dbConnection
            dbComm.CommandText = " DELETE FROM " & tableName & "  WHERE L000=" & L000 & " AND L001 IN (" & String.Join(",", lstL001.ToArray) & ")"
            dbConnection.Open()
            dbComm.ExecuteNonQuery()
            dbConnection.Close()
            Return True
            '▲▲▲SQL▲▲▲SQL▲▲▲SQL▲▲▲SQL▲▲▲SQL▲▲▲SQL▲▲▲SQL▲▲▲SQL▲▲▲SQL▲▲▲SQL▲▲▲

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        Finally
            dbConnection.Close()
        End Try

    End Function



    ''' <summary>
    ''' Builds a WHERE fragment in which list entries are joined with AND and the comma-separated
    ''' parts of each entry are joined with OR as LIKE '%part%' tests. For example, field A010 with
    ''' {"a,b","c"} yields " (A010 LIKE '%a%'  OR A010 LIKE '%b%' )  AND  (A010 LIKE '%c%' ) ". An
    ''' empty list returns "". An empty entry gives LIKE '%%'.
    ''' </summary>
    Protected Function SQL文_WHERE_AND_OR動的組み立て(フィールド名 As String, lstKeyWord As List(Of String)) As String

        Dim strWHERE As String = ""
        Try
            For i As Integer = 0 To lstKeyWord.Count - 1
                If i > 0 Then
                    strWHERE &= " AND "
                End If

                Dim strOR() As String = lstKeyWord(i).Split(",")

                strWHERE &= " ("
                For j As Integer = 0 To strOR.Count - 1
                    If j > 0 Then
                        strWHERE &= " OR "
                    End If
                    ' Single quotes in each keyword are doubled so they stay inside the SQL string
                    ' literal.
                    strWHERE &= フィールド名 & " LIKE '%" & strOR(j).Replace("'", "''") & "%' "
                Next
                strWHERE &= ") "
            Next

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

        Return strWHERE
    End Function

#End Region


#Region "FillMethod  各テーブル個別の抽出は各テーブルの継承元のベースクラスに定義予定"

    ''' <summary>
    ''' Fills dt with the rows that selectCommandText returns. It returns False without reading when
    ''' the table named dt.TableName does not exist in the database; otherwise it returns True only
    ''' if dt holds rows afterwards.
    ''' </summary>
    Public Function SelectCommand(dt As DataTable, ByVal selectCommandText As String, ByVal ClearBeforeFill As Boolean) As Boolean

        Try

            Dim ain As New FenleTra.Common.Access

            Using cnn As OleDb.OleDbConnection = New OleDb.OleDbConnection(_strConnectionString)

                If ain.TableExists(dt.TableName, cnn.ConnectionString) = False Then
                    Return False
                End If

                Dim odAdapter As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(selectCommandText, cnn)

                Dim mapping As New System.Data.Common.DataTableMapping()
                ' "Table" is the default source table name that Fill gives the first result set,
                ' so this mapping routes that result into dt.
                mapping.SourceTable = "Table"
                mapping.DataSetTable = dt.TableName
                For Each col As DataColumn In dt.Columns
                    ' Each DataTable column must be named with the database column's
                    ' four-character name as its prefix. For example, database column L000 fills
                    ' the DataTable column "L000_設計書No". A name shorter than four characters makes
                    ' Substring throw.
                    mapping.ColumnMappings.Add(col.ColumnName.Substring(0, 4), col.ColumnName)
                Next
                odAdapter.TableMappings.Add(mapping)

                odAdapter.DeleteCommand = New OleDb.OleDbCommand
                odAdapter.DeleteCommand.Connection = cnn

                Dim whereClause As String = Nothing

                ' The WHERE clause is built from dt.PrimaryKey, so the generated DELETE and UPDATE
                ' commands identify rows only by key columns, in key order.
                For Each myPrimaryKey As DataColumn In dt.PrimaryKey
                    If whereClause Is Nothing Then
                        whereClause = "(`" & myPrimaryKey.ColumnName.Substring(0, 4) & "` = ?)"
                    Else
                        whereClause &= " AND (`" & myPrimaryKey.ColumnName.Substring(0, 4) & "` = ?)"
                    End If
                Next
                Dim commandText As String = "DELETE FROM `" & dt.TableName & "` " & "WHERE (" & whereClause & ")"

                odAdapter.DeleteCommand.CommandText = commandText

                odAdapter.DeleteCommand.CommandType = CommandType.Text

                For Each myPrimaryKey As DataColumn In dt.PrimaryKey
                    ' OleDb parameters are positional, so they are added in the same order as the
                    ' ? marks. Key parameters read the Original row version, so a row is found by
                    ' the key it had before any edits.
                    odAdapter.DeleteCommand.Parameters.Add(New OleDb.OleDbParameter("Original_" & myPrimaryKey.ColumnName.Substring(0, 4), ain.Convert_SystemType_To_OleDbType(myPrimaryKey), 0, System.Data.ParameterDirection.Input, CByte(0), CByte(0), myPrimaryKey.ColumnName.Substring(0, 4), System.Data.DataRowVersion.Original, False, Nothing))
                Next

                odAdapter.InsertCommand = New OleDb.OleDbCommand
                odAdapter.InsertCommand.Connection = cnn
                Dim columnList As String = Nothing
                Dim valueList As String = Nothing
                For Each poColumn As DataColumn In dt.Columns
                    If columnList Is Nothing Then
                        columnList = "`" & poColumn.ColumnName.Substring(0, 4) & "`"
                        valueList = "?"
                    Else
                        columnList &= ", `" & poColumn.ColumnName.Substring(0, 4) & "`"
                        valueList &= ", ?"
                    End If
                Next
                commandText = "INSERT INTO `" & dt.TableName & "` (" & columnList & ") VALUES (" & valueList & ")"
                odAdapter.InsertCommand.CommandText = commandText
                odAdapter.InsertCommand.CommandType = CommandType.Text
                For Each poColumn As DataColumn In dt.Columns
                    ' One parameter is added per column, in dt.Columns order, matching the column
                    ' list and the ? list built above.
                    odAdapter.InsertCommand.Parameters.Add(New OleDb.OleDbParameter(poColumn.ColumnName.Substring(0, 4), ain.Convert_SystemType_To_OleDbType(poColumn), 0, System.Data.ParameterDirection.Input, CByte(0), CByte(0), poColumn.ColumnName.Substring(0, 4), System.Data.DataRowVersion.Current, False, Nothing))
                Next

                odAdapter.UpdateCommand = New OleDb.OleDbCommand
                odAdapter.UpdateCommand.Connection = cnn
                Dim setClause As String = Nothing
                whereClause = Nothing

                'UpdateCommandはPrimaryKey以外の項目に変更があった場合にテーブルをUpdateするための記述
                'UpdateCommand.CommandText に入る文字列の例
                'UPDATE `日別外観集計` SET `日時` = ?, `ドア開`... WHERE (`月` = ?) AND (`日` = ?) AND (`時` = ?)
                For Each poColumn As DataColumn In dt.Columns
                    If setClause Is Nothing Then
                        setClause = "`" & poColumn.ColumnName.Substring(0, 4) & "` = ?"
                    Else
                        setClause &= ", `" & poColumn.ColumnName.Substring(0, 4) & "` = ?"
                    End If
                Next

                whereClause = Nothing
                For Each myPrimaryKey As DataColumn In dt.PrimaryKey
                    If whereClause Is Nothing Then
                        whereClause = "(`" & myPrimaryKey.ColumnName.Substring(0, 4) & "` = ?)"
                    Else
                        whereClause &= " AND (`" & myPrimaryKey.ColumnName.Substring(0, 4) & "` = ?)"
                    End If
                Next
                commandText = "UPDATE `" & dt.TableName & "` SET " & setClause & " WHERE (" & whereClause & ")"
                odAdapter.UpdateCommand.CommandText = commandText
                odAdapter.UpdateCommand.CommandType = CommandType.Text

                ' The UPDATE parameter order must be all SET columns first, using Current values,
                ' and then the key columns, using Original values, because that is the order of
                ' the ? marks in the command text.
                For Each poColumn As DataColumn In dt.Columns
                    odAdapter.UpdateCommand.Parameters.Add(New OleDb.OleDbParameter(poColumn.ColumnName.Substring(0, 4), ain.Convert_SystemType_To_OleDbType(poColumn), 0, System.Data.ParameterDirection.Input, CByte(0), CByte(0), poColumn.ColumnName.Substring(0, 4), System.Data.DataRowVersion.Current, False, Nothing))
                Next

                For Each myPrimaryKey As DataColumn In dt.PrimaryKey
                    odAdapter.UpdateCommand.Parameters.Add(New OleDb.OleDbParameter("Original_" & myPrimaryKey.ColumnName.Substring(0, 4), ain.Convert_SystemType_To_OleDbType(myPrimaryKey), 0, System.Data.ParameterDirection.Input, CByte(0), CByte(0), myPrimaryKey.ColumnName.Substring(0, 4), System.Data.DataRowVersion.Original, False, Nothing))
                Next


                Try
                    cnn.Open()
                    ' When ClearBeforeFill is False, Fill merges into the existing rows: if dt has
                    ' a primary key, rows with a matching key are refreshed; otherwise the new
                    ' rows are appended.
                    If ClearBeforeFill Then dt.Clear()

                    odAdapter.Fill(dt)

                Catch ex As Exception
                    Throw New ApplicationException(ex.Message)
                Finally
                    cnn.Close()
                End Try

            End Using
            ' The count includes rows that were already in dt before the fill when it was not
            ' cleared, so True does not prove the query itself returned rows.
            If dt.Rows.Count > 0 Then Return True Else Return False

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try


    End Function


#End Region

    ''' <summary>
    ''' Turns a DBNull field value into Nothing and passes any other value through unchanged, so
    ''' callers can assign it without a DBNull check.
    ''' </summary>
    Protected Function IsNull(arg As Object) As Object
        If IsDBNull(arg) Then
            Return Nothing
        Else
            Return arg
        End If
    End Function


End Class
