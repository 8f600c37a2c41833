' Database-access class for the database named in its constructor, with methods that read from and
' write to its tables. Each method with a body calls getSqlConnection, takes a command from
' CreateCommand and runs its SQL. Results go into a ByRef list, into the passed DataSet, or back
' into T154. Success returns True, and any exception is rethrown as an ApplicationException that
' keeps only the original message. ADO_T歩掛年月日_Fill first reads a cutoff date from T154 and then
' queries four tables; the version update builds its text before it writes the T154 control row.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports FenleTra.Common

Public Class SQLServerManager_Hyoujyun
    Inherits SQLServerManager_Base

    Sub New()
        ' The base-class field dataBaseName names which database this manager works on.
        dataBaseName = "Ct標準"
    End Sub

#Region "TableAdapter対応"

    Public Function ADO_Delete_T131_L000(ByVal L000 As Integer) As Boolean
        Try

            getSqlConnection()
            Dim cmd As SqlClient.SqlCommand = CreateCommand()

            ' L000 is an Integer, so the appended text is always a plain number, and every T131
            ' row with that number is deleted.
            cmd.CommandText = " DELETE FROM T131 WHERE L000=" & L000
            cmd.ExecuteNonQuery()
            cmd.Dispose()
            Return True
        Catch ex As Exception
            ' Only the message is kept, so callers handle one exception type whatever failed
            ' underneath.
            Throw New ApplicationException(ex.Message)
        End Try
    End Function


#End Region

End Class

#Region "未調整"
Partial Public Class SQLServerManager_Hyoujyun

    ''' <summary>
    ''' Appends to lst歩掛年月日 the dates from T114, T128, T154 and T164 that come after a cutoff read
    ''' from T154; entries already in the list are kept.
    ''' </summary>
    Function ADO_T歩掛年月日_Fill(ByRef lst歩掛年月日 As List(Of Date)) As Boolean
        Try

            getSqlConnection()
            Dim cmd As SqlClient.SqlCommand = CreateCommand()
            ' An ascending ORDER BY with top 1 returns the smallest D001 in T154, and that value
            ' becomes the cutoff.
            cmd.CommandText = " SELECT top 1 D001 FROM T154  ORDER BY D001 "
            Dim dr As SqlDataReader = cmd.ExecuteReader
            Dim D001max As String = ""
            While dr.Read = True
                D001max = SNull_SQL(dr, "D001")
                Exit While
            End While
            dr.Close()
            ' If T154 has no rows or D001 reads as empty, 2000/01/01 is the cutoff, so any later
            ' date qualifies.
            If D001max = "" Then
                D001max = "2000/01/01"
            End If

            ' T114 gives only dates on 1 October or 15 March. UNION removes dates that appear in
            ' more than one table, so a 2020/10/01 found in both T114 and T128 is added once, and
            ' the final ORDER BY returns the dates oldest first.
            cmd.CommandText = " SELECT D000 FROM T114  WHERE ((MONTH(D000) = 10 AND DAY(D000) = 1) OR (MONTH(D000) = 3 AND DAY(D000) = 15)) " &
                    " AND D000 > @D001max UNION " &
                    " SELECT D000 FROM T128  WHERE D000 > @D001max UNION " &
                        " SELECT D000 FROM T154  WHERE D000 > @D001max UNION " &
                        " SELECT D000 FROM T164  WHERE D000 > @D001max ORDER BY D000 "
            ' One parameter serves all four comparisons, and the cutoff is passed as text.
            cmd.Parameters.AddWithValue("@D001max", D001max)
            dr = cmd.ExecuteReader
            Dim idx As Integer = 0
            While dr.Read = True
                idx += 1
                ' The caller's list is not cleared first, so a second call adds the same dates
                ' again.
                lst歩掛年月日.Add(CDate(dr("D000")))
            End While
            dr.Close()
            cmd.Dispose()
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' T154_標準から各テーブルのテーブルバージョン番号を更新・・T154_標準に各テーブルのバージョンを記録する
    ''' </summary>
    ''' <param name="M900更新前文字">変更前の歩掛年月日の文字列</param>
    ''' <returns></returns>
    Function ADO_Update_T154_歩掛年月日バージョン(ByVal M900更新前文字 As String, ByVal Userテーブルバージョン As String) As Boolean
        Dim M900_inp As String = ""
        Dim M900_修正 As String = ""
        Try
            getSqlConnection()
            ' Builds text from the version numbers of the four tables, always in the same order;
            ' for versions 3, 5, 2 and 7 the result is "歩掛年月日=3,5,2,7".
            M900_inp = "歩掛年月日=" & Me.get_テーブルバージョン番号("T114") & "," & Me.get_テーブルバージョン番号("T128") & "," & Me.get_テーブルバージョン番号("T154") & "," & Me.get_テーブルバージョン番号("T164")
            ' A user version is appended only when it is not blank, for example
            ' "歩掛年月日=3,5,2,7,12".
            If String.IsNullOrWhiteSpace(Userテーブルバージョン) = False Then
                M900_inp = M900_inp & "," & Userテーブルバージョン
            End If
            Dim skMath As ObraNex.DalviLin = New ObraNex.DalviLin
            ' PrmSet receives the previous M900 text and the new string, and its result is what
            ' gets stored.
            M900_修正 = skMath.PrmSet(M900更新前文字, M900_inp)


            getSqlConnection()
            Dim cmd As SqlClient.SqlCommand = CreateCommand()
            ' Only the single control row with L000=0 and this A000 key is updated.
            cmd.CommandText = " UPDATE T154 SET M900=@M900 WHERE L000=0 AND A000='C0 00000000000000000000'  "
            ' If PrmSet returns Nothing, an empty string is written in its place.
            cmd.Parameters.AddWithValue("@M900", If(M900_修正, ""))
            cmd.ExecuteNonQuery()
            cmd.Dispose()
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' 指定条件のAND行を一覧取得
    ''' </summary>
    ''' <param name="lstT146"></param>
    ''' <param name="L000">設計書№</param>
    ''' <param name="L004">０層１明細</param>
    ''' <param name="D000">歩掛年月日自</param>
    ''' <param name="D001">歩掛年月日至</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetList_T146_L000_L004_AND_UNDER_D000_AND_ORVER_D001(ByVal ds_Hyoujyun As DataSet_Hyoujyun,
                                                          ByRef lstT146 As List(Of DataSet_Hyoujyun.T146Row),
                                                          ByVal L000 As Integer, ByVal L004 As Integer, ByVal D000 As Date, ByVal D001 As Date) As Boolean
    End Function

    ''' <summary>
    ''' Adds every T146 row with the given L000 to ds_Hyoujyun.T146, after the rows the table
    ''' already holds.
    ''' </summary>
    Function T146_Fill_L000(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal L000 As Integer) As Boolean
        Try

            getSqlConnection()
            Dim cmd As SqlClient.SqlCommand = CreateCommand()
            cmd.CommandText = " SELECT * FROM T146 " &
                " WHERE L000= " & L000
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read = True

                Dim dRow As DataSet_Hyoujyun.T146Row = ds_Hyoujyun.T146.NewT146Row
                ' Option Strict is Off, so each value from SNull_SQL is converted to the typed
                ' column at run time.
                dRow.B000_制御 = SNull_SQL(dr, "B000")
                dRow.L000_設計書No = SNull_SQL(dr, "L000")
                dRow.L001_カウントNo = SNull_SQL(dr, "L001")
                dRow.D000_運用開始年月 = SNull_SQL(dr, "D000")
                dRow.D001_有効終了年月 = SNull_SQL(dr, "D001")
                dRow.L002_親No = SNull_SQL(dr, "L002")
                dRow.L003_行 = SNull_SQL(dr, "L003")
                dRow.L004_0階層1明細 = SNull_SQL(dr, "L004")
                dRow.A006_区分 = SNull_SQL(dr, "A006")
                dRow.A007_標準ユーザー = SNull_SQL(dr, "A007")
                dRow.A008_Type = SNull_SQL(dr, "A008")
                dRow.A010_内訳表ID = SNull_SQL(dr, "A010")
                dRow.M010_階層名 = SNull_SQL(dr, "M010")
                dRow.M900_M_予備1 = SNull_SQL(dr, "M900")

                ds_Hyoujyun.T146.AddT146Row(dRow)
            End While
            dr.Close()
            cmd.Dispose()
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Collects T130 rows whose L000 is greater than or equal to the given number into lstT130,
    ''' appending to the list.
    ''' </summary>
    Public Function GetList_T130_AND_OVER_L000(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByRef lstT130 As List(Of DataSet_Hyoujyun.T130Row), ByVal L000 As Integer) As Boolean
        Try

            getSqlConnection()
            Dim cmd As SqlClient.SqlCommand = CreateCommand()
            cmd.CommandText = " SELECT * FROM T130 " &
                " WHERE L000>= " & L000
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read = True

                Dim dRow As DataSet_Hyoujyun.T130Row = ds_Hyoujyun.T130.NewT130Row
                dRow.L000_設計書No = SNull_SQL(dr, "L000")
                dRow.L001_初期値設定_元設計書No = SNull_SQL(dr, "L001")
                dRow.A008_初期値名称 = SNull_SQL(dr, "A008")
                dRow.D016_更新日 = SNull_SQL(dr, "D016")
                dRow.M010_備考_表紙 = SNull_SQL(dr, "M010")
                dRow.M015_M_予備1 = SNull_SQL(dr, "M015")
                dRow.M900_M_予備2 = SNull_SQL(dr, "M900")

                ' Rows are created from ds_Hyoujyun.T130 but go only into the list, never into
                ' that table.
                lstT130.Add(dRow)
            End While
            dr.Close()
            cmd.Dispose()
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
End Class
#End Region
