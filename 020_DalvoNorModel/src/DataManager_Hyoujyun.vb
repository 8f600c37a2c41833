Option Strict Off
Imports DalvoNor.Model.DataSet_Hyoujyun
Imports DalvoNor.Model.DataSet_HyoujyunTableAdapters
Imports FenleTra.Common.CL_SkConvertToIni
Imports FenleTra.Common.ObraNex
Imports System.Data.OleDb
Imports DalvoNor.DMC_2DataSet


Partial Public Class DataManager_Hyoujyun
    Inherits DataManager_Base

#Region "《使用禁止》１３０－１３１　標準化共通マスター"

    ''' <summary>
    ''' Every method below builds its own connection or table adapter from _strConnectionString, so
    ''' the value stored here is the only connection setting they use and must be valid before any
    ''' of them is called.
    ''' </summary>
    Public Sub New(strConnectionString As String)
        MyBase.New()
        _strConnectionString = strConnectionString
    End Sub

    Public Function Fill(ds_Hyoujyun As DataSet_Hyoujyun) As Boolean
        ' Loads T130 and then T131 into the same DataSet. A failure in either is rethrown as an
        ' ApplicationException that carries only the original message, so the method returns True
        ' or throws and never returns False.
        Try
            T130_Fill(ds_Hyoujyun)
            T131_Fill(ds_Hyoujyun)
            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

#End Region

#Region "１１４　時間区分根拠"

    Public Function T114_Fill(ds_Hyoujyun As DataSet_Hyoujyun) As Boolean
        Try
            ' A fresh adapter is made on each call and its connection string is replaced, so the
            ' adapter's design-time connection is never used. ClearBeforeFill keeps the adapter's
            ' default here.
            Dim taT114 As New T114TableAdapter
            taT114.Connection.ConnectionString = _strConnectionString
            taT114.Fill(ds_Hyoujyun.T114)
            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function


    Public Function T114_FillBy_L000_A000(dsHyoujyun As DataSet_Hyoujyun, L000 As Integer, A000 As String, Optional ClearBeforeFill As Boolean = True) As Boolean
        ' With the default ClearBeforeFill of True the T114 table is emptied before loading;
        ' passing False appends the new rows to what is already there. Unlike most methods in this
        ' class, the bare Throw rethrows the original exception with its type and stack trace.
        Try
            Dim ta As New T114TableAdapter
            ta.Connection.ConnectionString = _strConnectionString
            ta.ClearBeforeFill = ClearBeforeFill
            ta.FillBy_L000_A000(dsHyoujyun.T114, L000, A000)
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 時間区分根拠を全件取得してDataSetに格納
    ''' </summary>
    ''' <param name="ds_Hyoujyun">時間区分根拠を全件格納するDataSet</param>
    ''' <returns>True:成功　False:失敗</returns>
    Public Function T114_FillBy_D000_OVER_D001_UNDER_I010(ds_Hyoujyun As DataSet_Hyoujyun, D000 As Date, D001 As Date, I010 As Int16) As Boolean
        Try
            ' ClearBeforeFill is not set, so the adapter's default decides whether T114 is emptied
            ' first. D000, D001 and I010 go to the adapter's query unchanged.
            Dim taT114 As New T114TableAdapter
            taT114.Connection.ConnectionString = _strConnectionString
            taT114.FillBy_D000_OVER_D001_UNDER_I010(ds_Hyoujyun.T114, D000, D001, I010)
            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 時間区分根拠を全件取得してDataSetに格納
    ''' </summary>
    ''' <param name="ds_Hyoujyun">時間区分根拠を全件格納するDataSet</param>
    ''' <returns>True:成功　False:失敗</returns>
    Public Function T114_FillBy_D000_OVER_D001_UNDER_I020(ds_Hyoujyun As DataSet_Hyoujyun, D000 As Date, D001 As Date, I020 As Int16) As Boolean
        Try
            ' Same pattern as the I010 variant, except that the third filter value is handed to
            ' the I020 query. The adapter's default ClearBeforeFill applies.
            Dim taT114 As New T114TableAdapter
            taT114.Connection.ConnectionString = _strConnectionString
            taT114.FillBy_D000_OVER_D001_UNDER_I020(ds_Hyoujyun.T114, D000, D001, I020)
            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)

        End Try
    End Function

    Public Function T114_FillBy_L000_A004_AND_UNDER_D000_AND_ORVER_D001(ds_Hyoujyun As DataSet_Hyoujyun, L000 As Integer, A004 As String, D000 As Date, D001 As Date, Optional ClearBeforeFill As Boolean = True) As Boolean
        Try
            ' L000, A004 and the two dates are passed straight to the adapter; ClearBeforeFill
            ' defaults to True, so a caller that wants several result sets in one table must pass
            ' False on the later calls.
            Dim ta As New T114TableAdapter
            ta.Connection.ConnectionString = _strConnectionString
            ta.ClearBeforeFill = ClearBeforeFill
            ta.FillBy_L000_A004_AND_UNDER_D000_AND_ORVER_D001(ds_Hyoujyun.T114, L000, A004, D000, D001)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>時間区分根拠を全件取得してDataSetに格納</summary>
    Public Function T114_FillBy_D000_OVER_D001_UNDER_T116_L002(ds_Hyoujyun As DataSet_Hyoujyun, D000 As Date, D001 As Date, L002 As Integer, ClearBeforeFill As Boolean) As Boolean
        Try
            ' The adapter here is a T114TableAdapter and fills ds_Hyoujyun.T114; the L002 value is
            ' handed to its query as the last argument. ClearBeforeFill has no default and must
            ' always be given.
            Dim taT116 As New T114TableAdapter
            taT116.Connection.ConnectionString = _strConnectionString
            taT116.ClearBeforeFill = ClearBeforeFill
            taT116.FillBy_D000_OVER_D001_UNDER_T116_L002(ds_Hyoujyun.T114, D000, D001, L002)

            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

#End Region

#Region "１１４　時間区分根拠のためのリスト"

    Public Function T114_T116_Fill_処分費() As DataSet
        Try
            'Sql文作成
            Dim ds As New DataSet
            ' Returns an untyped DataSet rather than DataSet_Hyoujyun. Each T114 row is paired
            ' with every T116 row whose A010 equals its A004, kept only when T114.I020 is 1 and
            ' T116.M900 starts with the fixed 階層= prefix. Such M900 text is what
            ' ADO_Update_T116_検索用データ writes, so this query finds nothing until that method has
            ' run. The columns come back under the aliases コード, 開始日, 終了日, 単位 and M900.
            Dim strSQL As String = "SELECT T114.A004 as コード, T114.D000 as 開始日, T114.D001 as 終了日, T114.A014 as 単位, T116.M900 as M900 FROM T114 INNER JOIN T116 ON T114.A004 = T116.A010 WHERE T114.I020=1 AND T116.M900 LIKE '階層=広島市%'"
            ' The Using blocks dispose the connection and adapter even on failure.
            ' OleDbDataAdapter.Fill opens and closes the connection itself, and with a plain
            ' DataSet it creates the result table under the default name Table.
            Using oleCn As New System.Data.OleDb.OleDbConnection(_strConnectionString)
                Using oleDa As New System.Data.OleDb.OleDbDataAdapter(strSQL, oleCn)
                    oleDa.Fill(ds)
                End Using
            End Using
            Return ds

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

#End Region

#Region "ADO○歩掛　●歩掛"
    ''' <summary>
    ''' ＡＤＯ歩掛。
    ''' </summary>
    ''' <param name="lstT114"></param>
    ''' <returns></returns>
    Public Function ADO_T114_FillBy_Like(ByRef lstT114 As List(Of Row_T114), lstKeyWord As List(Of String), 歩掛年月日 As Date) As Boolean
        ' lstT114 is appended to, not replaced, so it must be a non-null list; rows from earlier
        ' calls stay in it. bln becomes True only after the reader is drained, and any error
        ' throws, so False is never returned.
        Dim bln As Boolean
        Dim oleCn As New System.Data.OleDb.OleDbConnection
        oleCn.ConnectionString = Me._strConnectionString
        Try
            ' The same keyword condition from SQL文_WHERE_AND_OR動的組み立て is built once for A011 and
            ' once for A012. A row matches when either column satisfies it, and the outer
            ' parentheses keep that OR from swallowing the date check appended next.
            Dim strWheres As String = " WHERE ((" & SQL文_WHERE_AND_OR動的組み立て("A011", lstKeyWord) & ")" _
                               & " OR (" & SQL文_WHERE_AND_OR動的組み立て("A012", lstKeyWord) & "))"

            '最後に有効日チェックを入れておく
            strWheres &= " AND D000 <= ? AND D001 >= ?"

            Dim cmd As New OleDb.OleDbCommand
            cmd.Connection = oleCn

            '条件を指定
            oleCn.Open()
            cmd.CommandText = " SELECT * FROM T114 " & strWheres
            ' OleDb binds ? placeholders by position, not by name, so these two Add calls must
            ' stay in the order of the placeholders. Both take the same 歩掛年月日, so a row qualifies
            ' only when its D000 is on or before that day and its D001 is on or after it.
            cmd.Parameters.Add("@D000", OleDbType.Date).Value = 歩掛年月日
            cmd.Parameters.Add("@D001", OleDbType.Date).Value = 歩掛年月日

            'SELECTつかっても一行ずつしか取得されないようだ。
            Dim oleReader1 As OleDbDataReader = cmd.ExecuteReader
            Do While oleReader1.Read
                ' Only A010 to A014 are copied into Row_T114; a DBNull column leaves the matching
                ' property at whatever value a new Row_T114 gives it.
                Dim oneT114 As New Row_T114
                If IsDBNull(oleReader1("A010")) = False Then
                    oneT114.A010_カナ名 = CStr(oleReader1("A010"))
                End If
                If IsDBNull(oleReader1("A011")) = False Then
                    oneT114.A011_名称 = CStr(oleReader1("A011"))
                End If
                If IsDBNull(oleReader1("A012")) = False Then
                    oneT114.A012_規格 = CStr(oleReader1("A012"))
                End If
                If IsDBNull(oleReader1("A013")) = False Then
                    oneT114.A013_備考 = CStr(oleReader1("A013"))
                End If
                If IsDBNull(oleReader1("A014")) = False Then
                    oneT114.A014_単位 = CStr(oleReader1("A014"))
                End If
                lstT114.Add(oneT114)
            Loop
            ' The reader must be closed before the connection. On failure the Catch closes only
            ' the connection.
            oleReader1.Close()
            oleCn.Close()
            bln = True

        Catch ex As Exception
            oleCn.Close()
            Throw New ApplicationException(ex.Message)
        End Try
        Return bln
    End Function


    ''' <summary>
    ''' リスト作成。
    ''' </summary>
    ''' <param name="ds_Hyoujyun"></param>
    ''' <param name="lstT114"></param>
    ''' <param name="D000"></param>
    ''' <param name="D001"></param>
    ''' <returns></returns>
    Public Function GetList_T114_D000_OVER_D001_UNDER_I010(ds_Hyoujyun As DataSet_Hyoujyun, ByRef lstT114 As List(Of DataSet_Hyoujyun.T114Row), D000 As Date, D001 As Date, I010 As Integer) As Boolean
        Try
            ' When the T114 table is Nothing the method returns False and leaves lstT114
            ' untouched. Otherwise lstT114 is replaced by the filtered list, even when that list
            ' is empty.
            If ds_Hyoujyun.T114 Is Nothing Then
                Return False
            End If

            ' A row is kept when its period covers the whole requested range and its I010 equals
            ' the argument: its D000_運用開始年月 must be on or before the D000 argument and its
            ' D001_有効終了年月 on or after the D001 argument. With D000 and D001 both set to one day,
            ' this yields the rows valid on that day. Only rows already loaded into the DataSet
            ' are searched; nothing is read from the database.
            Dim lst As List(Of DataSet_Hyoujyun.T114Row) = ds_Hyoujyun.T114 _
                .Where(Function(a) D000 >= a.D000_運用開始年月 AndAlso D001 <= a.D001_有効終了年月 AndAlso I010 = a.I010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価).ToList
            lstT114 = lst

            If lst.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' リスト作成。
    ''' </summary>
    ''' <param name="ds_Hyoujyun"></param>
    ''' <param name="lstT114"></param>
    ''' <param name="D000"></param>
    ''' <param name="D001"></param>
    ''' <returns></returns>
    Public Function GetList_T114_D000_OVER_D001_UNDER_I020(ds_Hyoujyun As DataSet_Hyoujyun, ByRef lstT114 As List(Of DataSet_Hyoujyun.T114Row), D000 As Date, D001 As Date, I010 As Integer) As Boolean
        Try
            If ds_Hyoujyun.T114 Is Nothing Then
                Return False
            End If

            ' This filter uses only the two date bounds, with the same coverage rule as the I010
            ' variant. The return value tells whether any row matched.
            Dim lst As List(Of DataSet_Hyoujyun.T114Row) = ds_Hyoujyun.T114 _
                .Where(Function(a) D000 >= a.D000_運用開始年月 AndAlso D001 <= a.D001_有効終了年月).ToList
            lstT114 = lst

            If lst.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' 歩掛の年月日をとるのにこの関数で。
    ''' </summary>
    ''' <param name="lst歩掛年月日"></param>
    ''' <returns></returns>
    Public Function ADO_T歩掛年月日_Fill(ByRef lst歩掛年月日 As List(Of Date)) As Boolean
        Dim bln As Boolean
        Dim conn As New OleDb.OleDbConnection
        conn.ConnectionString = Me._strConnectionString
        Try
            '最後に完成工事台帳でアップロードされた日付を最新にする。
            Dim cmd As New OleDb.OleDbCommand
            cmd.Connection = conn
            Dim oleReader1 As OleDbDataReader
            conn.Open()

            ' TOP 1 with ORDER BY D001 DESC yields the latest T154.D001. The loop reads at most
            ' that one row, and an empty T154 leaves strMax日 empty so that the fallback literal
            ' below is used.
            cmd.CommandText = " SELECT top 1 D001 FROM T154 " _
                            & " ORDER BY D001 DESC "
            oleReader1 = cmd.ExecuteReader
            Dim strMax日 As String = ""
            Do While oleReader1.Read
                strMax日 = CStr(oleReader1("D001"))
                Exit Do
            Loop
            oleReader1.Close()
            If strMax日 = "" Then
                strMax日 = "2000/01/01"
            End If
            '10/01 and 3/15

            strMax日 = "#" & strMax日 & "#"
            Dim cnt As Integer
            ' Collects every start date later than that cutoff from four tables. From T114, only
            ' D000 values on the two month and day pairs in the condition are taken. UNION removes
            ' duplicates, so a date found in several tables appears once, and the final ORDER BY
            ' sorts the combined result in ascending order.
            cmd.CommandText = " SELECT D000 FROM T114 " _
                           & " WHERE ((MONTH(D000) = 10 AND DAY(D000) = 1) OR (MONTH(D000) = 3 AND DAY(D000) = 15)) " _
                           & " AND D000 > " & strMax日 _
                           & " UNION " _
                           & " SELECT D000 FROM T128 " _
                           & " WHERE D000 > " & strMax日 _
                           & " UNION " _
                           & " SELECT D000 FROM T154 " _
                           & " WHERE D000 > " & strMax日 _
                           & " UNION " _
                           & " SELECT D000 FROM T164 " _
                           & " WHERE D000 > " & strMax日 _
                           & " ORDER BY D000 "

            oleReader1 = cmd.ExecuteReader
            cnt = 0
            Do While oleReader1.Read
                cnt += 1
                ' The dates are appended to lst歩掛年月日, which must be non-null and is not cleared
                ' first.
                lst歩掛年月日.Add(CDate(oleReader1("D000")))
            Loop
            oleReader1.Close()
            conn.Close()

            bln = True
        Catch ex As Exception
            conn.Close()
            Throw New ApplicationException(ex.Message)
        End Try
        Return bln
    End Function


    ''' <summary>
    ''' 歩掛のアップデート。
    ''' </summary>
    ''' <param name="M900更新前文字"></param>
    ''' <returns></returns>
    Public Function ADO_Update_T154_歩掛年月日バージョン(M900更新前文字 As String, Userテーブルバージョン As String) As Boolean
        Dim bln As Boolean
        Dim conn As New OleDb.OleDbConnection
        conn.ConnectionString = Me._strConnectionString
        Try
            '標準化マスタのテーブルバージョン更新
            Dim cmd As New OleDb.OleDbCommand
            cmd.Connection = conn
            ' The version text starts with 歩掛年月日= and lists the numbers from get_テーブルバージョン番号 for
            ' T114, T128, T154 and T164 in that fixed order. These are the same four tables that
            ' ADO_T歩掛年月日_Fill reads. For example, versions 3, 5, 2 and 7 with a user version of 9
            ' give 歩掛年月日=3,5,2,7,9; a blank or whitespace user version adds nothing.
            Dim m9002 As String = "歩掛年月日=" & get_テーブルバージョン番号("T114") & "," _
                                          & get_テーブルバージョン番号("T128") & "," _
                                          & get_テーブルバージョン番号("T154") & "," _
                                          & get_テーブルバージョン番号("T164")
            If String.IsNullOrWhiteSpace(Userテーブルバージョン) = False Then
                m9002 = m9002 & "," & Userテーブルバージョン
            End If

            Dim M9001 As New FenleTra.Common.ObraNex.DalviLin
            ' PrmSet combines the previous M900 text with the new version text, and its result is
            ' what gets written.
            Dim strM9001 As String = M9001.PrmSet(M900更新前文字, m9002)

            ' Only T154 rows with L000=0 and the fixed A000 key are updated. If no such row exists
            ' the statement changes nothing and the method still returns True.
            cmd.CommandText = " UPDATE T154" _
                            & " SET M900=? " _
                            & " WHERE L000=0 AND A000='C0 00000000000000000000' " _
                            & " "
            ' M900 is bound as LongVarWChar so long text is passed without truncation to a short
            ' string type.
            cmd.Parameters.Add("@M900", OleDbType.LongVarWChar).Value = strM9001
            conn.Open()
            cmd.ExecuteNonQuery()
            conn.Close()

            bln = True
        Catch ex As Exception
            conn.Close()
            Throw New ApplicationException(ex.Message)
        End Try
        Return bln
    End Function

#End Region

#Region "１３１　標準化労務費"

    ''' <summary>
    ''' 【ＡＤＯでの更新】ローデリートクエリとアップデートの合体もの。
    ''' </summary>
    ''' <param name="L000"></param>
    ''' <returns></returns>
    Public Function ADO_Delete_T131_L000(L000 As Integer) As Boolean
        Dim bln As Boolean
        Dim conn As New OleDb.OleDbConnection
        conn.ConnectionString = Me._strConnectionString
        Try
            Dim oleCommand1 As New OleDb.OleDbCommand
            oleCommand1.Connection = conn

            'deleteクエリを作るため必要なところを新規構築。
            oleCommand1.CommandText = " DELETE FROM T131 WHERE L000=?"
            ' Every T131 row with the given L000 is deleted in one statement. Zero matching rows
            ' is not an error, so the result is True unless an exception is thrown.
            oleCommand1.Parameters.Add("@L000", OleDbType.Integer).Value = L000
            conn.Open()
            oleCommand1.ExecuteNonQuery()
            conn.Close()

            bln = True
        Catch ex As Exception
            conn.Close()
            Throw New ApplicationException(ex.Message)
        End Try
        Return bln
    End Function


#End Region

#Region "《使用禁止》１１６　賃金テーブル"

    Public Function T116_Fill(ds_Hyoujyun As DataSet_Hyoujyun) As Boolean
        Try
            Dim taT116 As New T116TableAdapter
            taT116.Connection.ConnectionString = _strConnectionString
            ' Loads the whole T116 table through the adapter's default query.
            taT116.Fill(ds_Hyoujyun.T116)
            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    'SQL構築。
    Public Function ADO_Update_T116_検索用データ() As Boolean
        Dim bln As Boolean
        Dim conn As New OleDb.OleDbConnection
        conn.ConnectionString = Me._strConnectionString
        Try
            Dim oleCommand1 As New OleDb.OleDbCommand
            oleCommand1.Connection = conn

            ' The drop, the SELECT INTO, the UPDATE and the final drop all run in this order on
            ' one open connection. The UPDATE reads the table that the SELECT INTO creates.
            conn.Open()

            oleCommand1.CommandText = " DROP TABLE T116_フラット "

            Try
                ' The empty Catch lets the method run when T116_フラット does not exist yet, and a
                ' leftover table from an earlier run is removed so that SELECT INTO can create it
                ' again.
                oleCommand1.ExecuteNonQuery() 'テーブルが存在すればDrop
            Catch ex As Exception
            End Try

            Dim strSQL As String = ""

            ' Each link row (L004=1) is inner-joined to its parent among the rows with L004=0 and
            ' L002>2, and up to five more ancestors are left-joined by matching a row's L002 to
            ' its parent's L001. T_L5 is the nearest ancestor and T_L0 the farthest. A missing
            ' ancestor leaves that level and every level above it Null, and link rows without a
            ' qualifying parent do not appear in the flat table at all.
            strSQL += " SELECT " _
                    & " " _
                    & "        T_L0.L002, " _
                    & "        T_L0.M010 AS T_L0_M010, " _
                    & "        T_L1.L002, " _
                    & "        IIF(T_L0.M010 IS NULL,NULL,',') & T_L1.M010 AS T_L1_M010, " _
                    & "        T_L2.L002, " _
                    & "        IIF(T_L1.M010 IS NULL,NULL,',') & T_L2.M010 AS T_L2_M010, " _
                    & "        T_L3.L002, " _
                    & "        IIF(T_L2.M010 IS NULL,NULL,',') & T_L3.M010 AS T_L3_M010, " _
                    & "        T_L4.L002, " _
                    & "        IIF(T_L3.M010 IS NULL,NULL,',') & T_L4.M010 AS T_L4_M010, " _
                    & "        T_L5.L002, " _
                    & "        IIF(T_L4.M010 IS NULL,NULL,',') & T_L5.M010 AS T_L5_M010, " _
                    & "        T_リンク.L001, " _
                    & "        T_リンク.L002, " _
                    & "        T_リンク.A010 " _
                    & " INTO T116_フラット " _
                    & " FROM T116 AS T_リンク " _
                    & "         INNER JOIN ( " _
                    & "             (SELECT * FROM T116 WHERE L004=0 AND L002>2) AS T_L5  " _
                    & "             LEFT JOIN ( " _
                    & "                (SELECT * FROM T116 WHERE L004=0 AND L002>2) AS T_L4  " _
                    & "                LEFT JOIN ( " _
                    & "                    (SELECT * FROM T116 WHERE L004=0 AND L002>2) AS T_L3  " _
                    & "                    LEFT JOIN ( " _
                    & "                       (SELECT * FROM T116 WHERE L004=0 AND L002>2) AS T_L2  " _
                    & "                       LEFT JOIN ( " _
                    & "                         (SELECT * FROM T116 WHERE L004=0 AND L002>2) AS T_L1  " _
                    & "                         LEFT JOIN ( " _
                    & "                           (SELECT * FROM T116 WHERE L004=0 AND L002>2) AS T_L0  " _
                    & "                         ) ON T_L1.L002=T_L0.L001 " _
                    & "                       ) ON T_L2.L002=T_L1.L001 " _
                    & "                    ) ON T_L3.L002=T_L2.L001 " _
                    & "                ) ON T_L4.L002=T_L3.L001 " _
                    & "             ) ON T_L5.L002=T_L4.L001 " _
                    & "         ) ON T_リンク.L002=T_L5.L001 " _
                    & " WHERE T_リンク.L004=1 " _
                    & " "

            oleCommand1.CommandText = strSQL

            oleCommand1.ExecuteNonQuery()

            strSQL = ""
            ' The UPDATE matches each link row back to its flattened row by L001, L002 and A010
            ' and writes 階層= followed by the joined path, e.g. 階層=A,B,C. Because of the LEFT JOIN,
            ' a link row with no flattened row receives just 階層=. Rows that already have a
            ' non-empty M900 are skipped, so a path is recomputed only after its M900 has been
            ' cleared.
            strSQL += " UPDATE T116 LEFT JOIN T116_フラット ON T116.L001=T116_フラット.L001 AND T116.L002=T116_フラット.T_リンク_L002 AND T116.A010 = T116_フラット.A010 " _
                    & " SET T116.M900 =  " _
                    & "                        '階層=' & T116_フラット.T_L0_M010 &  " _
                    & "                        T116_フラット.T_L1_M010 & " _
                    & "                        T116_フラット.T_L2_M010 & " _
                    & "                        T116_フラット.T_L3_M010 & " _
                    & "                        T116_フラット.T_L4_M010 & " _
                    & "                        T116_フラット.T_L5_M010 " _
                    & " WHERE T116.L004=1 AND (T116.M900 IS NULL OR T116.M900='') " _
                    & ""

            oleCommand1.CommandText = strSQL

            oleCommand1.ExecuteNonQuery()

            ' The work table is dropped again so that it does not remain in the database, and a
            ' failed drop is ignored.
            oleCommand1.CommandText = " DROP TABLE T116_フラット "

            Try
                oleCommand1.ExecuteNonQuery() 'テーブルが存在すればDrop
            Catch ex As Exception
            End Try

            conn.Close()

            bln = True
        Catch ex As Exception
            conn.Close()
            Throw New ApplicationException(ex.Message)
        End Try
        Return bln
    End Function

    Public Function T116_Fill_L000_AND_UNDER_D000_AND_ORVER_D001(ds_Hyoujyun As DataSet_Hyoujyun, L000 As Integer, D000 As Date, D001 As Date, blnClearBeforeFill As Boolean) As Boolean
        Try
            Dim ta As New T116TableAdapter
            ta.Connection.ConnectionString = _strConnectionString
            ' blnClearBeforeFill decides whether T116 is emptied before the adapter loads the rows
            ' for L000 and the date bounds.
            ta.ClearBeforeFill = blnClearBeforeFill
            ta.FillBy_L000_AND_UNDER_D000_AND_ORVER_D001(ds_Hyoujyun.T116, L000, D000, D001)
            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T116_Fill_L000_L004_AND_UNDER_D000_AND_ORVER_D001(ds_Hyoujyun As DataSet_Hyoujyun, L000 As Integer, L004 As Integer, D000 As Date, D001 As Date) As Boolean
        Try
            Dim ta As New T116TableAdapter
            ta.Connection.ConnectionString = _strConnectionString
            ' ClearBeforeFill is forced to False, so each call adds to whatever T116 already
            ' holds. A caller that needs a fresh result must clear the table itself.
            ta.ClearBeforeFill = False
            ta.FillBy_L000_L004_AND_UNDER_D000_AND_ORVER_D001(ds_Hyoujyun.T116, L000, L004, D000, D001)
            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T116_Fill_L000_L002_L004_AND_UNDER_D000_AND_ORVER_D001(ds_Hyoujyun As DataSet_Hyoujyun, L000 As Integer, L002 As Integer, L004 As Integer, D000 As Date, D001 As Date) As Boolean
        Try
            Dim ta As New T116TableAdapter
            ta.Connection.ConnectionString = _strConnectionString
            ' As in the L004 variant, the table is never cleared here; L002 is the extra filter
            ' value passed to the adapter.
            ta.ClearBeforeFill = False
            ta.FillBy_L000_L002_L004_AND_UNDER_D000_AND_ORVER_D001(ds_Hyoujyun.T116, L000, L002, L004, D000, D001)
            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T116_FillBy_L000_D000_OVER_D001_UNDER_L004_A010(ds_Hyoujyun As DataSet_Hyoujyun, L000 As Integer, D000 As Date, D001 As Date, L004 As Integer, A010 As String, Optional ClearBeforeFill As Boolean = True) As Boolean
        Try
            Dim taT116 As New T116TableAdapter
            taT116.Connection.ConnectionString = _strConnectionString
            ' The optional ClearBeforeFill defaults to True, so a single call replaces the
            ' contents of T116 unless the caller passes False.
            taT116.ClearBeforeFill = ClearBeforeFill
            taT116.FillBy_L000_D000_OVER_D001_UNDER_L004_A010(ds_Hyoujyun.T116, L000, D000, D001, L004, A010)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T116_FillBy_L000_D000_OVER_D001_UNDER_L002_L004(ds_Hyoujyun As DataSet_Hyoujyun, L000 As Integer, D000 As Date, D001 As Date, L002 As Integer, L004 As Integer, Optional ClearBeforeFill As Boolean = True) As Boolean
        Try
            Dim taT116 As New T116TableAdapter
            taT116.Connection.ConnectionString = _strConnectionString
            ' Same defaults as the A010 variant, with L002 and L004 passed to the adapter in that
            ' order.
            taT116.ClearBeforeFill = ClearBeforeFill
            taT116.FillBy_L000_D000_OVER_D001_UNDER_L002_L004(ds_Hyoujyun.T116, L000, D000, D001, L002, L004)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T116_FillBy_L000_L004_AND_UNDER_D000_AND_ORVER_D001_A011_LIKE(ds_Hyoujyun As DataSet_Hyoujyun, L000 As Integer, L004 As Integer, D000 As Date, D001 As Date, A011 As String, ClearBeforeFill As Boolean) As Boolean
        Try
            Dim ta As New T116TableAdapter
            ta.Connection.ConnectionString = _strConnectionString
            ' A011 is passed to the adapter's LIKE query exactly as given; any wildcard characters
            ' must already be in the argument.
            ta.ClearBeforeFill = ClearBeforeFill
            ta.FillBy_L000_L004_AND_UNDER_D000_AND_ORVER_D001_A011_LIKE(ds_Hyoujyun.T116, L000, L004, D000, D001, A011)
            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T116_FillBy_L000_L004_AND_UNDER_D000_AND_ORVER_D001_M900_LIKE(ds_Hyoujyun As DataSet_Hyoujyun, L000 As Integer, L004 As Integer, D000 As Date, D001 As Date, M900 As String, ClearBeforeFill As Boolean) As Boolean
        Try
            Dim ta As New T116TableAdapter
            ta.Connection.ConnectionString = _strConnectionString
            ' M900 is matched with LIKE. The 階層= paths written by ADO_Update_T116_検索用データ let a
            ' prefix pattern select one branch of the hierarchy, as T114_T116_Fill_処分費 does with
            ' its own fixed pattern.
            ta.ClearBeforeFill = ClearBeforeFill
            ta.FillBy_L000_L004_AND_UNDER_D000_AND_ORVER_D001_M900_LIKE(ds_Hyoujyun.T116, L000, L004, D000, D001, M900)
            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T116_FillBy_L000_L001_D000_D001(ds_Hyoujyun As DataSet_Hyoujyun, L000 As Integer, L001 As Integer, D000 As Date, D001 As Date, ClearBeforeFill As Boolean) As Boolean
        Try
            Dim ta As New T116TableAdapter
            ta.Connection.ConnectionString = _strConnectionString
            ' ClearBeforeFill has no default here and must be given, so repeated calls with False
            ' collect the rows for several L001 values in one table.
            ta.ClearBeforeFill = ClearBeforeFill

            ta.FillBy_L000_L001_D000_D001(ds_Hyoujyun.T116, L000, L001, D000, D001)
            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T116_FillBy_L000_L004(ds_Hyoujyun As DataSet_Hyoujyun, L000 As Integer, L004 As Integer, ClearBeforeFill As Boolean) As Boolean
        Try
            Dim ta As New T116TableAdapter
            ta.Connection.ConnectionString = _strConnectionString
            ' Only L000 and L004 filter this load; no date range is applied.
            ta.ClearBeforeFill = ClearBeforeFill

            ta.FillBy_L000_L004(ds_Hyoujyun.T116, L000, L004)
            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

#End Region

End Class
