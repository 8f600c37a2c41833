' Loads the estimate rows for one design document from the SQL Server table U031 and sorts each
' row into one of three base-class lists by its L001 value. SetInstance_from_DataSet runs the
' query and does the sorting. SetInstance_from_DataSet_Sub turns each record into a
' Row_T031_設計書_積算, and SetT031_設計書_積算FromDataSet_SagyoU031Row fills M035 and S010 at the end. The
' only state read here is 設計書No, set in the constructor; the base-class lists are only appended
' to. Option Strict Off is what lets the Object values from the reader use .Length and .Substring
' and be assigned to typed properties without casts. The other overrides have empty bodies, so
' they take no action here.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports System.text
Imports DalvoNor.Model
Imports FenleTra.Common

''' <summary>
''' Reads only from SQL Server through _SQLdm_Sagyo, and opens and closes its connection within each
''' load call.
''' </summary>
Public Class ViewModel_T031_設計書_積算_SQLServer_Sagyo
    Inherits ViewModel_T031_設計書_積算

    ''' <summary>
    ''' A single manager per view model, created with the instance. SetInstance_from_DataSet asks it
    ''' for the connection and for the command it runs.
    ''' </summary>
    Private _SQLdm_Sagyo As SQLServerManager_Sagyo = New SQLServerManager_Sagyo
    Public Sub New(arg設計書No As Integer)

        ' The base constructor runs first, so 設計書No is not yet assigned while it runs; the number
        ' is set only on the next line.
        MyBase.New()
        ' SetInstance_from_DataSet binds this value to @L000 to pick the rows of U031.
        Me.設計書No = arg設計書No

    End Sub


#Region "Properyの変更"

    ''' <summary>
    ''' Every override in this region has an empty body, so a property change on any of these fields
    ''' does nothing in this class.
    ''' </summary>
    Protected Overrides Sub PropertyChange_T031_A010_工事費番号(L001 As Integer, セットする文字 As String)
    End Sub

    Protected Overrides Sub PropertyChange_T031_A017_工事費名(L001 As Integer, セットする文字 As String)
    End Sub

    Protected Overrides Sub PropertyChange_T031_A030グループ名(L001 As Integer, セットする文字 As String)
    End Sub

    Protected Overrides Sub PropertyChange_T031_A035_発注者マスター_階層(セットする文字 As String)
    End Sub

    Protected Overrides Sub PropertyChange_T031_A036_発注者マスター(セットする文字 As String)
    End Sub

    Protected Overrides Sub PropertyChange_T031_A037_単価適用日(単価適用日 As Integer)
    End Sub

    Protected Overrides Sub PropertyChange_T031_A039_単価地区(単価地区 As String)
    End Sub

    Protected Overrides Sub PropertyChange_T031_D000_歩掛年月日(歩掛年月日 As Date)
    End Sub

    Protected Overrides Sub PropertyChange_T031_M025_歩掛年月日_履歴(歩掛年月日_履歴 As String)
    End Sub

    Protected Overrides Sub PropertyChange_T031_A042_計算設定マスター(L001 As Integer, セットする文字 As String)
    End Sub

    Protected Overrides Sub PropertyChange_T031_M900_計算設定マスター_更新日(L001 As Integer, セットする文字 As String)
    End Sub

    Protected Overrides Sub PropertyChange_T031_A015_単価パターン名(L001 As Integer, セットする文字 As String)
    End Sub

    Protected Overrides Sub PropertyChange_T031_M900_単価パターン_更新日(L001 As Integer, セットする文字 As String)
    End Sub

    Protected Overrides Sub PropertyChange_T031_A044_経費区分マスター_階層(L001 As Integer, セットする文字 As String)
    End Sub
    Protected Overrides Sub PropertyChange_T031_A006_経費区分マスター_区分(L001 As Integer, 経費区分マスター_区分 As String)
    End Sub

    Protected Overrides Sub PropertyChange_T031_A007_経費区分マスター_標準ユーザー(L001 As Integer, 経費区分マスター_標準ユーザー As String)
    End Sub

    Protected Overrides Sub PropertyChange_T031_A008_経費区分マスター_タイプ(L001 As Integer, 経費区分マスター_タイプ As String)
    End Sub

    Protected Overrides Sub PropertyChange_T031_A001_経費区分マスター_ID(L001 As Integer, 経費区分マスター_ID As String)
    End Sub

    Protected Overrides Sub PropertyChange_T031_D001_経費区分マスター_対象年月日(対象年月日 As Date)
    End Sub

    Protected Overrides Sub PropertyChange_T031_D010_経費区分マスター_更新日(更新日 As Date)
    End Sub

    Protected Overrides Sub PropertyChange_T031_I050_経費区分マスター_更新番号(更新番号 As Integer)
    End Sub

    Protected Overrides Sub PropertyChange_T031_M900(L001 As Integer, セットする文字 As String)
    End Sub

    Protected Overrides Sub PropertyChange_T031_単価詳細設定_基礎01_20(単価詳細設定_基礎01_20 As Dictionary(Of Integer, String))
    End Sub


    Protected Overrides Sub PropertyChange_T031_単価詳細設定_損料01_10(単価詳細設定_損料01_10 As Dictionary(Of Integer, String))
    End Sub

    Protected Overrides Sub PropertyChange_T031_計算設定データ(activeRow As Row_T031_設計書_積算)
    End Sub

    Protected Overrides Sub PropertyChange_T031_M035_予備(activeRow As Row_T031_設計書_積算)
    End Sub
#End Region

#Region "Save"
    ''' <summary>
    ''' These Boolean functions have no Return, so each gives the default False to its caller.
    ''' </summary>
    Public Overrides Function save_DataSet() As Boolean
    End Function
    Public Overrides Function insert_複数設計書レコード(追加_複数設計書No As Integer, row複数設計書 As Row_複数設計書) As Boolean
    End Function
    Public Overrides Function delete_複数設計書レコード(複数設計書No_以降削除 As Integer) As Boolean
    End Function
    Public Overrides Function update_複数設計書レコード(更新_複数設計書No As Integer, row複数設計書 As Row_複数設計書) As Boolean
    End Function
    Public Overrides Function Update_再計算フラグ(更新対象積算No As Integer) As Boolean
    End Function
#End Region


#Region "ロード"
    '積算データの取得
    Protected Overrides Function Fill_DataSet() As Boolean
        ' Reads nothing and always reports success; the database is read in
        ' SetInstance_from_DataSet.
        Return True
    End Function

    ''' <summary>
    ''' Returns True only when at least one row lands in lstT031_設計書_積算. Rows that fail to map, or
    ''' that have a null L001, are skipped, and the loop moves on to the next record.
    ''' </summary>
    Protected Overrides Function SetInstance_from_DataSet() As Boolean
        Dim cm As SqlCommand = Nothing
        Dim dr As SqlDataReader = Nothing
        Try

            ' Called before CreateCommand; the Finally block later closes whatever connection the
            ' command carries.
            _SQLdm_Sagyo.getSqlConnection()
            cm = _SQLdm_Sagyo.CreateCommand

            ' SELECT * returns every column. Any column read in SetInstance_from_DataSet_Sub that
            ' is absent makes that method return Nothing, which skips the row.
            cm.CommandText = " SELECT * FROM U031 WHERE L000=@L000"
            cm.Parameters.AddWithValue("@L000", 設計書No)
            dr = cm.ExecuteReader
            While dr.Read()

                Try
                    'T031設計書_積算のロード
                    Dim rowT031_設計書_積算 As Row_T031_設計書_積算 = New Row_T031_設計書_積算
                    ' The instance created on the line above is thrown away and replaced by the
                    ' mapped result. That result is Nothing whenever mapping threw, because the
                    ' Catch in the Sub has no Return.
                    rowT031_設計書_積算 = SetInstance_from_DataSet_Sub(dr)
                    If rowT031_設計書_積算 Is Nothing Then
                        Continue While
                    End If
                    Dim lngL001 As Integer = 0
                    'L001
                    If dr("L001") IsNot DBNull.Value Then
                        lngL001 = CInt(dr("L001"))
                    Else
                        ' A null L001 drops the row, even though it was already mapped.
                        Continue While
                    End If
                    '0<=L001<=積算No最大値の場合-標準の単価積算データー
                    If 0 <= lngL001 And lngL001 <= 積算No最大値 Then
                        lstT031_設計書_積算.Add(rowT031_設計書_積算)
                    ElseIf lngL001.ToString.StartsWith("13") And lngL001.ToString.Length = 6 Then
                        lstT031_複数設計書_表題.Add(rowT031_設計書_積算)
                    ElseIf lngL001.ToString.StartsWith("10") And lngL001.ToString.Length = 6 Then
                        lstT031_複数設計書_明細.Add(rowT031_設計書_積算)
                    End If

                Catch ex As Exception
                    ' A failure on one row is logged as a Warning with event id 1, to both the
                    ' event log and the file log, and the while loop goes on.
                    myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
                    myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
                End Try
            End While
            ' Only the standard list counts here. A document that has only 表題 or 明細 rows returns
            ' False, even though those lists were filled.
            If Me.lstT031_設計書_積算.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            '新規作成するので、家庭は不要
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            ' Failures in the connection, command or reader end up here. The Function then reaches
            ' End Function without a Return, so it yields False.
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
        Finally
            ' Runs on every path, including the Returns above. The reader is closed before the
            ' connection, because a connection with an open reader cannot run other commands.
            If dr IsNot Nothing Then
                dr.Close()
            End If
            If cm IsNot Nothing Then
                If cm.Connection IsNot Nothing Then
                    cm.Connection.Close()
                End If
                cm.Dispose()
            End If
        End Try
    End Function
    ''' <summary>
    ''' Maps one reader record into a new row. Null columns leave the matching property at its
    ''' initial value. Any exception is logged and the function returns Nothing.
    ''' </summary>
    Private Function SetInstance_from_DataSet_Sub(row As SqlDataReader) As Row_T031_設計書_積算

        Try
            Dim rowT031_設計書_積算 As New Row_T031_設計書_積算
            ' Copied with no null check. A null L001 that the property cannot accept throws here,
            ' and the whole record maps to Nothing.
            rowT031_設計書_積算.T031_L001_積算ID = row("L001") 'アクティブ行が変わったときのため
            'A010
            If row("A010") IsNot DBNull.Value Then
                rowT031_設計書_積算.T031_A010_工事費番号 = row("A010")
            End If
            'A017
            If row("A017") IsNot DBNull.Value Then
                rowT031_設計書_積算.T031_A017_工事費名 = row("A017")
            End If
            'A030
            If row("A030") IsNot DBNull.Value Then
                rowT031_設計書_積算.T031_A030_グループ名 = row("A030")
            End If
            'A035,A036
            If row("A035") IsNot DBNull.Value Then
                ' A035, A036, A042 and A044 all use the same layout: the character at index 1 is
                ' the 標準ユーザー part, and everything from index 3 on is the ID. For "abcdef", that
                ' gives "b" and "def". Values of three characters or fewer leave both properties
                ' unset.
                If row("A035").Length > 3 Then
                    rowT031_設計書_積算.T031_A035_発注者マスター_階層標準ユーザー = row("A035").Substring(1, 1)
                    rowT031_設計書_積算.T031_A035_発注者マスター_階層ID = row("A035").Substring(3)
                End If
            End If
            If row("A036") IsNot DBNull.Value Then
                If row("A036").Length > 3 Then
                    rowT031_設計書_積算.T031_A036_発注者マスター_標準ユーザー = row("A036").Substring(1, 1)
                    rowT031_設計書_積算.T031_A036_発注者マスター_ID = row("A036").Substring(3)
                End If
            End If
            'A037 "単価適用日" & ":" & .Item("T031_A037_単価適用日"),

            If row("A037") IsNot DBNull.Value Then
                Dim IntValue As Integer = 0
                ' Non-numeric text leaves 単価適用日 unset instead of throwing. For example, "123"
                ' gives 123.
                If Integer.TryParse(row("A037"), IntValue) Then
                    rowT031_設計書_積算.T031_A037_単価適用日 = IntValue
                End If
            End If
            'A039
            If row("A039") IsNot DBNull.Value Then
                rowT031_設計書_積算.T031_A039_単価地区 = row("A039")
            End If
            'D000
            If row("D000") IsNot DBNull.Value Then
                rowT031_設計書_積算.T031_D000_歩掛年月日 = row("D000")
            End If
            'M025
            If row("M025") IsNot DBNull.Value Then
                rowT031_設計書_積算.T031_M025_歩掛年月日_履歴 = row("M025")
            End If
            'A042
            If row("A042") IsNot DBNull.Value Then
                If row("A042").Length > 3 Then
                    rowT031_設計書_積算.T031_A042_計算設定マスター_標準ユーザー = row("A042").Substring(1, 1)
                    rowT031_設計書_積算.T031_A042_計算設定マスター_ID = row("A042").Substring(3)
                End If
            End If
            'A043
            If row("A043") IsNot DBNull.Value Then
                rowT031_設計書_積算.T031_A043_計算設定マスター_キーワード = row("A043")
            End If

            'M900
            If row("M900") IsNot DBNull.Value Then

                ' The M900 text is queried by key name for two settings and is then passed whole
                ' to Set週休補正係数.
                Dim SK1 As New ObraNex.DalviLin
                rowT031_設計書_積算.T031_M900_施工パッケージ設定 = SK1.PrmGet(row("M900"), "施工パッケージ設定")
                rowT031_設計書_積算.T031_M900_週休補正区分 = SK1.PrmGet(row("M900"), "週休補正区分")
                rowT031_設計書_積算.Set週休補正係数(row("M900"))

            End If
            'A044 経費区分マスター_階層
            If row("A044") IsNot DBNull.Value Then
                If row("A044").Length > 3 Then
                    rowT031_設計書_積算.T031_A044_経費区分マスター_階層標準ユーザー = row("A044").Substring(1, 1)
                    rowT031_設計書_積算.T031_A044_経費区分マスター_階層ID = row("A044").Substring(3)
                End If
            End If

            'A007 経費区分マスター_標準ユーザー
            If row("A007") IsNot DBNull.Value Then
                rowT031_設計書_積算.T031_A007_経費区分マスター_標準ユーザー = row("A007")
            End If
            'A001 経費区分マスター_ID
            If row("A001") IsNot DBNull.Value Then
                rowT031_設計書_積算.T031_A001_経費区分マスター_ID = row("A001")
            End If
            'A006 経費区分マスター_区分
            If row("A006") IsNot DBNull.Value Then
                rowT031_設計書_積算.T031_A006_経費区分マスター_区分 = row("A006")
            End If
            'A008 経費区分マスター_タイプ
            If row("A008") IsNot DBNull.Value Then
                rowT031_設計書_積算.T031_A008_経費区分マスター_タイプ = row("A008")
            End If
            'A011 経費区分マスター_名称
            If row("A011") IsNot DBNull.Value Then
                rowT031_設計書_積算.T031_A011_経費区分マスター_名称 = row("A011")
            End If
            'A012 経費区分マスター_規格
            If row("A012") IsNot DBNull.Value Then
                rowT031_設計書_積算.T031_A012_経費区分マスター_規格 = row("A012")
            End If
            'D001 経費区分マスター_対象年月日
            If row("D001") IsNot DBNull.Value Then
                rowT031_設計書_積算.T031_D001_経費区分マスター_対象年月日 = row("D001")
            End If
            'M900
            If row("M900") IsNot DBNull.Value Then
                Dim SK1 As New ObraNex.DalviLin
                ' The flag is True only when PrmGet returns exactly "True". Any other result,
                ' including an empty one, stores False.
                If SK1.PrmGet(row("M900"), "単価詳細設定_手動更新") = "True" Then
                    rowT031_設計書_積算.T031_M900_単価詳細設定_手動更新 = True
                Else
                    rowT031_設計書_積算.T031_M900_単価詳細設定_手動更新 = False
                End If
            End If

            '単価パターン名
            If row("A015") IsNot DBNull.Value Then
                ' Only the first character is dropped: "xABC" becomes "ABC". A value of two
                ' characters or fewer leaves the name unset.
                If row("A015").Length > 2 Then
                    rowT031_設計書_積算.T031_A015_単価パターン名称 = row("A015").Substring(1)
                End If
            End If

            '単価詳細設定_基礎
            If row("M100") IsNot DBNull.Value Then rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(1, row("M100"))
            ' Key n holds column M(99+n), so M100 maps to 1 and M119 maps to 20. A null column
            ' leaves its key absent, so the dictionary can have gaps.
            If row("M101") IsNot DBNull.Value Then rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(2, row("M101"))
            If row("M102") IsNot DBNull.Value Then rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(3, row("M102"))
            If row("M103") IsNot DBNull.Value Then rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(4, row("M103"))
            If row("M104") IsNot DBNull.Value Then rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(5, row("M104"))
            If row("M105") IsNot DBNull.Value Then rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(6, row("M105"))
            If row("M106") IsNot DBNull.Value Then rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(7, row("M106"))
            If row("M107") IsNot DBNull.Value Then rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(8, row("M107"))
            If row("M108") IsNot DBNull.Value Then rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(9, row("M108"))
            If row("M109") IsNot DBNull.Value Then rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(10, row("M109"))
            If row("M110") IsNot DBNull.Value Then rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(11, row("M110"))
            If row("M111") IsNot DBNull.Value Then rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(12, row("M111"))
            If row("M112") IsNot DBNull.Value Then rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(13, row("M112"))
            If row("M113") IsNot DBNull.Value Then rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(14, row("M113"))
            If row("M114") IsNot DBNull.Value Then rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(15, row("M114"))
            If row("M115") IsNot DBNull.Value Then rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(16, row("M115"))
            If row("M116") IsNot DBNull.Value Then rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(17, row("M116"))
            If row("M117") IsNot DBNull.Value Then rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(18, row("M117"))
            If row("M118") IsNot DBNull.Value Then rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(19, row("M118"))
            If row("M119") IsNot DBNull.Value Then rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(20, row("M119"))
            '単価詳細設定_損料
            If row("M150") IsNot DBNull.Value Then rowT031_設計書_積算.T031_単価詳細設定_損料01_10.Add(1, row("M150"))
            ' Key n holds column M(149+n), from M150 mapped to 1 through M159 mapped to 10. Null
            ' columns leave gaps here too.
            If row("M151") IsNot DBNull.Value Then rowT031_設計書_積算.T031_単価詳細設定_損料01_10.Add(2, row("M151"))
            If row("M152") IsNot DBNull.Value Then rowT031_設計書_積算.T031_単価詳細設定_損料01_10.Add(3, row("M152"))
            If row("M153") IsNot DBNull.Value Then rowT031_設計書_積算.T031_単価詳細設定_損料01_10.Add(4, row("M153"))
            If row("M154") IsNot DBNull.Value Then rowT031_設計書_積算.T031_単価詳細設定_損料01_10.Add(5, row("M154"))
            If row("M155") IsNot DBNull.Value Then rowT031_設計書_積算.T031_単価詳細設定_損料01_10.Add(6, row("M155"))
            If row("M156") IsNot DBNull.Value Then rowT031_設計書_積算.T031_単価詳細設定_損料01_10.Add(7, row("M156"))
            If row("M157") IsNot DBNull.Value Then rowT031_設計書_積算.T031_単価詳細設定_損料01_10.Add(8, row("M157"))
            If row("M158") IsNot DBNull.Value Then rowT031_設計書_積算.T031_単価詳細設定_損料01_10.Add(9, row("M158"))
            If row("M159") IsNot DBNull.Value Then rowT031_設計書_積算.T031_単価詳細設定_損料01_10.Add(10, row("M159"))

            ' Runs after every other field is set. A failure inside it is caught there, so the row
            ' is still returned, with M035 or S010 left unset.
            SetT031_設計書_積算FromDataSet_SagyoU031Row(row, rowT031_設計書_積算)

            Return rowT031_設計書_積算

        Catch ex As Exception
            '新規作成するので、家庭は不要
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
        End Try
    End Function
    ''' <summary>
    ''' Its own Try logs errors without rethrowing them, so a missing M035 or S010 column does not
    ''' discard the row.
    ''' </summary>
    Private Sub SetT031_設計書_積算FromDataSet_SagyoU031Row(row As SqlDataReader, ByRef rowT031_設計書_積算 As Row_T031_設計書_積算)
        Try
            If row("M035") Is DBNull.Value Then
                ' A null column becomes an empty string, so T031_M035_M_予備7 is never left as
                ' Nothing by this method.
                rowT031_設計書_積算.T031_M035_M_予備7 = ""
            Else
                rowT031_設計書_積算.T031_M035_M_予備7 = row("M035")
            End If

            If row("S010") Is DBNull.Value Then
                ' Assigning Nothing gives the property its type's default, which is zero if the
                ' property is a numeric value type.
                rowT031_設計書_積算.T031_S010_率掛処理_Percent = Nothing
            Else
                rowT031_設計書_積算.T031_S010_率掛処理_Percent = row("S010")
            End If
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
        End Try
    End Sub

    '積算データの変更
    Protected Overrides Function 積算DatasetChange(ByVal arg積算ID As Integer) As Boolean
    End Function
#End Region
#Region "T041_コード置き換え"
    ''' <summary>
    ''' The three T041 overrides have empty bodies. Check therefore returns Nothing, and Delete and
    ''' Insert do nothing.
    ''' </summary>
    Protected Overrides Function T041_コード置き換え_Check() As String

    End Function
    Protected Overrides Sub T041_コード置き換え_Delete()

    End Sub
    Protected Overrides Sub T041_コード置き換え_Insert(連番 As Integer, 置き換え元 As String, 置き換え先 As String, M900_計算設定名 As String, M900_更新日 As Date)

    End Sub
#End Region
#Region "M900_取得"
    ''' <summary>
    ''' With no body, this String function returns Nothing.
    ''' </summary>
    Protected Overrides Function getM900() As String
    End Function
#End Region

#Region "複数設計書レコード挿入"
    ''' <summary>
    ''' These insert functions have empty bodies, so each returns False without writing anything.
    ''' </summary>
    Protected Overrides Function insert_複数設計書レコード_040(int追加対象L001 As Integer, 追加_複数設計書No As Integer, row複数設計書 As Row_複数設計書) As Boolean
    End Function
    Protected Overrides Function insert_複数設計書レコード_000(int追加対象L001 As Integer, 追加_複数設計書No As Integer, row複数設計書 As Row_複数設計書) As Boolean
    End Function

    '計算設定マスター()
    Protected Overrides Function insert_複数設計書レコード_042(int追加対象L001 As Integer, 追加_複数設計書No As Integer, row複数設計書 As Row_複数設計書) As Boolean
    End Function

    Protected Overrides Function insert_複数設計書レコード_043(int追加対象L001 As Integer, 追加_複数設計書No As Integer, row複数設計書 As Row_複数設計書) As Boolean
    End Function

    ''' <summary>
    ''' Like delete_積算_複数設計書レコード below, this has an empty body and returns False.
    ''' </summary>
    Friend Overrides Function copy_積算_複数設計書レコード(コピー元積算No As Integer, コピー先積算No As Integer) As Boolean
    End Function

    Friend Overrides Function delete_積算_複数設計書レコード(削除積算No As Integer) As Boolean


    End Function


#End Region
End Class
