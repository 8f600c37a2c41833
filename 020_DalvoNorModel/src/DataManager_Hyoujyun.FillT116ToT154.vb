' Loads rows from tables T114 to T154 into a DataSet_Hyoujyun, and writes edited T150 to T153 rows
' back, with one public function per query. Every function except the first creates a fresh
' generated TableAdapter, points its connection at the shared _strConnectionString, may set
' ClearBeforeFill, and calls one named Fill, FillBy or Update method on the matching table of the
' caller's dataset. Results travel only through that dataset, so callers read ds_Hyoujyun's tables
' after the call. The Boolean result is True whenever these functions return, because they raise
' failures as exceptions. The first function instead reads T116 directly with a SqlDataReader into
' a list of structures, and it reports failure by returning False.
Imports System.Data.SqlClient

Partial Public Class DataManager_Hyoujyun
    Inherits DataManager_Base
    ''' <summary>
    ''' Appends to lst and never clears it, so items the caller already holds stay ahead of the new
    ''' rows. lst must be an existing list: a Nothing list fails at the first Add, and the function
    ''' then returns False. Returns True once every matching row has been read, and False on any
    ''' exception. After a failure, lst keeps whatever rows were added before it.
    ''' </summary>
    Public Function T116_接続型_Structure_L000_L004(ByVal L000 As Integer, ByVal L004 As Integer, ByRef lst As List(Of KensakuTaisyoMeisai_Model_Structure)) As Boolean
        Dim cn As New SqlConnection
        Dim cm As New SqlCommand
        Dim dr As SqlDataReader = Nothing
        Try

            ' Builds its own connection here rather than reading _strConnectionString, which every
            ' other function in this file uses, so changing the shared connection setting does not
            ' affect this query.
            cn.ConnectionString = "Data Source=localhost;Data Source=.\SQLExpress;Initial Catalog=ct標準;" &
"User ID=sa;Password=<password>;"

            ' Opening can fail, for example when the server is unreachable or the login is
            ' refused. The Catch below turns that into a False return, and the Finally still
            ' disposes the command.
            cn.Open()
            cm.Connection = cn
            ' L000 and L004 are Integers, so their decimal text goes straight into the SQL:
            ' L000=12 and L004=3 give WHERE L000=12 AND L004=3 AND M900 IS NOT NULL. SELECT *
            ' fetches every column, but only nine of them are copied into each structure below.
            cm.CommandText = "SELECT * FROM T116 " &
" WHERE     L000=" & L000 & "      AND  L004=" & L004 & "      AND  M900 IS NOT NULL   " 'Structureにある項目のみSELECTする
            dr = cm.ExecuteReader
            ' Each Read advances one row. A query with no matches skips the loop and still returns
            ' True, with lst unchanged.
            While dr.Read
                Dim Kensaku As KensakuTaisyoMeisai_Model_Structure
                ' A new structure is created for each row. L001, D000 and D001 are copied as read,
                ' while L002, the four A columns and M900 pass through IsNull.
                Kensaku = New KensakuTaisyoMeisai_Model_Structure
                'Structureにある項目のみSELECTする
                Kensaku.L001 = dr("L001")
                Kensaku.L002 = IsNull(dr("L002"))
                Kensaku.D000 = dr("D000")
                Kensaku.D001 = dr("D001")
                Kensaku.A006 = IsNull(dr("A006"))
                Kensaku.A007 = IsNull(dr("A007"))
                Kensaku.A008 = IsNull(dr("A008"))
                Kensaku.A010 = IsNull(dr("A010"))
                Kensaku.M900 = IsNull(dr("M900"))

                ' The structure is added only after all nine columns are read, so a row whose read
                ' throws is never half-added to lst.
                lst.Add(Kensaku)
            End While

            ' The Finally closes the connection again; closing an already closed SqlConnection
            ' does nothing, so the second call is harmless.
            cn.Close()
            Return True


        Catch ex As Exception
            ' The exception itself is discarded, so callers see only False and cannot tell a
            ' connection failure from a failed column read.
            Return False
        Finally
            ' dr stays Nothing if Open or ExecuteReader failed, hence the check before closing.
            ' The reader is closed before the connection it reads through.
            If dr IsNot Nothing Then dr.Close()
            cm.Dispose()
            cn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Loads the T116 rows matching L000, L002 and L004 into ds_Hyoujyun.T116, and the caller must
    ''' choose ClearBeforeFill. True empties T116 first. False adds the fetched rows to those
    ''' already in the table, and a row sharing a primary key with an existing one overwrites that
    ''' row's values.
    ''' </summary>
    Public Function T116_FillBy_L000_L002_L004(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal L000 As Integer, ByVal L002 As Integer, ByVal L004 As Integer, ByVal ClearBeforeFill As Boolean) As Boolean
        Try
            ' A new adapter is created for each call, so the ClearBeforeFill and connection
            ' settings made below never carry over into other calls.
            Dim daT116 As New DataSet_HyoujyunTableAdapters.T116TableAdapter
            With daT116
                ' The connection string must be set before the Fill, which opens and closes the
                ' adapter's connection itself when it finds it closed.
                .Connection.ConnectionString = _strConnectionString
                .ClearBeforeFill = ClearBeforeFill
                .FillBy_L000_L002_L004(ds_Hyoujyun.T116, L000, L002, L004)

            End With
            Return True
        Catch ex As Exception
            ' Rethrows as an ApplicationException carrying only the message, so callers get
            ' neither the original exception type nor its stack trace; this is also why the
            ' function never returns False.
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Takes no filter values: the adapter query of the same name alone decides which T116 rows are
    ''' chosen, and ClearBeforeFill is again the caller's choice.
    ''' </summary>
    Public Function T116_FillBy_L002_IN_SELECT_L001_FROM_T116_WHERE_M010_IN(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal ClearBeforeFill As Boolean) As Boolean
        Try
            Dim daT116 As New DataSet_HyoujyunTableAdapters.T116TableAdapter
            With daT116
                .Connection.ConnectionString = _strConnectionString
                .ClearBeforeFill = ClearBeforeFill
                .FillBy_L002_IN_SELECT_L001_FROM_T116_WHERE_M010_IN(ds_Hyoujyun.T116)

            End With
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Loads the T114 rows for one L000 and A004 pair into ds_Hyoujyun.T114. The A004 string goes
    ''' to the adapter as a query argument and is not joined into SQL text here.
    ''' </summary>
    Public Function T114_FillBy_L000_A004(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal L000 As Integer, ByVal A004 As String, Optional ByVal ClearBeforeFill As Boolean = True) As Boolean
        Try
            'ClearBeforeFillは、自動でTrueにセットされています。
            Dim daT114 As New DataSet_HyoujyunTableAdapters.T114TableAdapter
            With daT114
                .Connection.ConnectionString = _strConnectionString
                .ClearBeforeFill = ClearBeforeFill
                .FillBy_L000_A004(ds_Hyoujyun.T114, L000, A004)

            End With
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Works like the function above, with a D000 and D001 pair added. The values go to the adapter
    ''' in the order L000, D000, D001, A004, and that order must match the query's parameters.
    ''' </summary>
    Public Function T114_FillBy_L000_D000_OVER_D001_UNDER_A004(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal L000 As Integer, ByVal D000 As Date, ByVal D001 As Date, ByVal A004 As String, Optional ByVal ClearBeforeFill As Boolean = True) As Boolean
        Try
            'ClearBeforeFillは、自動でTrueにセットされています。
            Dim daT114 As New DataSet_HyoujyunTableAdapters.T114TableAdapter
            With daT114
                .Connection.ConnectionString = _strConnectionString
                .ClearBeforeFill = ClearBeforeFill
                .FillBy_L000_D000_OVER_D001_UNDER_A004(ds_Hyoujyun.T114, L000, D000, D001, A004)

            End With
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads the T124 rows matching L000 and A000 into the caller's T124 table. The table is
    ''' cleared first unless ClearBeforeFill is passed as False.
    ''' </summary>
    Public Function T124_FillBy_L000_A000(ByVal dsHyoujyun As DataSet_Hyoujyun, ByVal L000 As Integer, ByVal A000 As String, Optional ByVal ClearBeforeFill As Boolean = True) As Boolean
        Try
            'ClearBeforeFillは、自動でTrueにセットされています。 
            Dim daT124 As New DataSet_HyoujyunTableAdapters.T124TableAdapter
            With daT124
                .Connection.ConnectionString = _strConnectionString
                .ClearBeforeFill = ClearBeforeFill
                .FillBy_L000_A000(dsHyoujyun.T124, L000, A000)


            End With


            Return True 
        Catch ex As Exception
            ' Unlike its neighbours, this Catch uses a bare Throw. Callers therefore receive the
            ' original exception, with its type and stack trace, rather than an
            ' ApplicationException.
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Has the same shape as T124_FillBy_L000_A000 but filters on A004 instead of A000, and it
    ''' wraps failures in an ApplicationException.
    ''' </summary>
    Public Function T124_FillBy_L000_A004(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal L000 As Integer, ByVal A004 As String, Optional ByVal ClearBeforeFill As Boolean = True) As Boolean
        Try
            'ClearBeforeFillは、自動でTrueにセットされています。
            Dim daT124 As New DataSet_HyoujyunTableAdapters.T124TableAdapter
            With daT124
                .Connection.ConnectionString = _strConnectionString
                .ClearBeforeFill = ClearBeforeFill
                .FillBy_L000_A004(ds_Hyoujyun.T124, L000, A004)

            End With
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Combines L000, the D000 and D001 dates and A004 in one query; the adapter's query defines
    ''' how each date bounds the rows, not this code.
    ''' </summary>
    Public Function T124_FillBy_L000_D000_OVER_D001_UNDER_A004(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal L000 As Integer, ByVal D000 As Date, ByVal D001 As Date, ByVal A004 As String, Optional ByVal ClearBeforeFill As Boolean = True) As Boolean
        Try
            'ClearBeforeFillは、自動でTrueにセットされています。
            Dim daT124 As New DataSet_HyoujyunTableAdapters.T124TableAdapter
            With daT124
                .Connection.ConnectionString = _strConnectionString
                .ClearBeforeFill = ClearBeforeFill
                .FillBy_L000_D000_OVER_D001_UNDER_A004(ds_Hyoujyun.T124, L000, D000, D001, A004)

            End With
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Takes A004 before the dates, matching the order of the adapter method it calls. This
    ''' function's name ends in an extra a that the adapter method lacks, so search for both
    ''' spellings when tracing callers.
    ''' </summary>
    Public Function T124_FillBy_L000_A004_AND_UNDER_D000_AND_ORVER_D001a(ByVal ds_Hyoujyun As DataSet_Hyoujyun, _
                               ByVal L000 As Integer, ByVal A004 As String, ByVal D000 As Date, ByVal D001 As Date, _
                               Optional ByVal ClearBeforeFill As Boolean = True) As Boolean
        Try
            'ClearBeforeFillは、自動でTrueにセットされています。
            Dim daT124 As New DataSet_HyoujyunTableAdapters.T124TableAdapter
            With daT124
                .Connection.ConnectionString = _strConnectionString
                .ClearBeforeFill = ClearBeforeFill
                .FillBy_L000_A004_AND_UNDER_D000_AND_ORVER_D001(ds_Hyoujyun.T124, _
                                                                L000, _
                                                                A004, _
                                                                D000, _
                                                                D001)
            End With
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Loads every T124 row with no filter. ClearBeforeFill is not assigned here, so the adapter's
    ''' own initial setting decides whether T124 is emptied first.
    ''' </summary>
    Public Function T124_Fill(ByVal ds_Hyoujyun As DataSet_Hyoujyun) As Boolean
        Try
            'ClearBeforeFill = True 削除後のデータ復元処理でデータが消失する
            Dim daT124 As New DataSet_HyoujyunTableAdapters.T124TableAdapter
            With daT124
                .Connection.ConnectionString = _strConnectionString
                .Fill(ds_Hyoujyun.T124)

            End With

            Return True 
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads all of T126. As with T124_Fill, ClearBeforeFill is left at the adapter's initial
    ''' setting, so callers cannot choose.
    ''' </summary>
    Public Function T126_Fill(ByVal ds_Hyoujyun As DataSet_Hyoujyun) As Boolean
        Try
            'ClearBeforeFill = True 削除後のデータ復元処理でデータが消失する
            Dim daT126 As New DataSet_HyoujyunTableAdapters.T126TableAdapter
            With daT126
                .Connection.ConnectionString = _strConnectionString
                .Fill(ds_Hyoujyun.T126)

            End With

            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Filters T126 by L000 and L004, and the caller must pass ClearBeforeFill, unlike T126_Fill,
    ''' which offers no such choice.
    ''' </summary>
    Public Function T126_FillBy_L000_L004(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal L000 As Integer, ByVal L004 As Integer, ByVal ClearBeforeFill As Boolean) As Boolean
        Try
            Dim daT126 As New DataSet_HyoujyunTableAdapters.T126TableAdapter
            With daT126
                .Connection.ConnectionString = _strConnectionString
                .ClearBeforeFill = ClearBeforeFill
                .FillBy_L000_L004(ds_Hyoujyun.T126, L000, L004)

            End With
            Return True
        Catch ex As Exception

            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Loads the T127 rows matching L000 and A000. With the default True, any earlier T127 rows are
    ''' discarded first, including unsaved edits.
    ''' </summary>
    Public Function T127_FillBy_L000_A000(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal L000 As Integer, ByVal A000 As String, Optional ByVal ClearBeforeFill As Boolean = True) As Boolean
        Try
            'ClearBeforeFillは、自動でTrueにセットされています。
            Dim Adapter As New DataSet_HyoujyunTableAdapters.T127TableAdapter
            With Adapter
                .Connection.ConnectionString = _strConnectionString
                .ClearBeforeFill = ClearBeforeFill
                .FillBy_L000_A000(ds_Hyoujyun.T127, L000, A000)

            End With

            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Keyed on A004 instead of A000. Both T127 functions write into the same ds_Hyoujyun.T127, so
    ''' calling one after the other with ClearBeforeFill True leaves only the second result.
    ''' </summary>
    Public Function T127_FillBy_L000_A004(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal L000 As Integer, ByVal A004 As String, Optional ByVal ClearBeforeFill As Boolean = True) As Boolean
        Try
            'ClearBeforeFillは、自動でTrueにセットされています。
            Dim daT127 As New DataSet_HyoujyunTableAdapters.T127TableAdapter
            With daT127
                .Connection.ConnectionString = _strConnectionString
                .ClearBeforeFill = ClearBeforeFill
                .FillBy_L000_A004(ds_Hyoujyun.T127, L000, A004)

            End With

            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Unlike the other whole-table loads here, this one exposes ClearBeforeFill, with a default of
    ''' True, so a caller may add all T128 rows to those already present.
    ''' </summary>
    Public Function T128_Fill(ByVal ds_Hyoujyun As DataSet_Hyoujyun, Optional ByVal ClearBeforeFill As Boolean = True) As Boolean
        Try
            'ClearBeforeFillは、自動でTrueにセットされています。
            Dim daT128 As New DataSet_HyoujyunTableAdapters.T128TableAdapter
            With daT128
                .Connection.ConnectionString = _strConnectionString
                .ClearBeforeFill = ClearBeforeFill
                .Fill(ds_Hyoujyun.T128)
               
            End With

            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Filtered counterpart of T128_Fill that loads only the rows matching L000 and A000 into the
    ''' same T128 table.
    ''' </summary>
    Public Function T128_FillBy_L000_A000(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal L000 As Integer, ByVal A000 As String, Optional ByVal ClearBeforeFill As Boolean = True) As Boolean
        Try
            'ClearBeforeFillは、自動でTrueにセットされています。
            Dim Adapter As New DataSet_HyoujyunTableAdapters.T128TableAdapter
            With Adapter
                .Connection.ConnectionString = _strConnectionString
                .ClearBeforeFill = ClearBeforeFill
                .FillBy_L000_A000(ds_Hyoujyun.T128, L000, A000)

            End With

            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Loads all T130 rows, with ClearBeforeFill left at the adapter's initial setting.
    ''' </summary>
    Public Function T130_Fill(ByVal ds_Hyoujyun As DataSet_Hyoujyun) As Boolean
        Try
            'ClearBeforeFill = True 削除後のデータ復元処理でデータが消失する
            Dim daT130 As New DataSet_HyoujyunTableAdapters.T130TableAdapter
            With daT130
                .Connection.ConnectionString = _strConnectionString
                .Fill(ds_Hyoujyun.T130)

            End With

            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Works the same as T130_Fill, for T131.
    ''' </summary>
    Public Function T131_Fill(ByVal ds_Hyoujyun As DataSet_Hyoujyun) As Boolean
        Try
            'ClearBeforeFill = True 削除後のデータ復元処理でデータが消失する
            Dim daT131 As New DataSet_HyoujyunTableAdapters.T131TableAdapter
            With daT131
                .Connection.ConnectionString = _strConnectionString
                .Fill(ds_Hyoujyun.T131)

            End With

            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Loads the whole T144 table. The three functions after it narrow the same table by L000 and
    ''' A000, or by dates and A004.
    ''' </summary>
    Public Function T144_Fill(ByVal ds_Hyoujyun As DataSet_Hyoujyun) As Boolean
        Try
            'ClearBeforeFill = True 削除後のデータ復元処理でデータが消失する
            Dim daT144 As New DataSet_HyoujyunTableAdapters.T144TableAdapter
            With daT144
                .Connection.ConnectionString = _strConnectionString
                .Fill(ds_Hyoujyun.T144)

            End With

            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    Public Function T144_FillBy_L000_A000(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal L000 As Integer, ByVal A000 As String, Optional ByVal ClearBeforeFill As Boolean = True) As Boolean
        Try
            'ClearBeforeFillは、自動でTrueにセットされています。
            Dim daT144 As New DataSet_HyoujyunTableAdapters.T144TableAdapter
            With daT144
                .Connection.ConnectionString = _strConnectionString
                .ClearBeforeFill = ClearBeforeFill
                .FillBy_L000_A000(ds_Hyoujyun.T144, L000, A000)

            End With


            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Passes A000 unchanged to the adapter's LIKE query and adds no wildcard characters. Any
    ''' pattern matching therefore depends on what A000 itself contains and on how that query uses
    ''' it.
    ''' </summary>
    Public Function T144_FillBy_L000_A000_LIKE(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal L000 As Integer, ByVal A000 As String, Optional ByVal ClearBeforeFill As Boolean = True) As Boolean
        Try
            'ClearBeforeFillは、自動でTrueにセットされています。
            Dim daT144 As New DataSet_HyoujyunTableAdapters.T144TableAdapter
            With daT144
                .Connection.ConnectionString = _strConnectionString
                .ClearBeforeFill = ClearBeforeFill
                .FillBy_L000_A000_LIKE(ds_Hyoujyun.T144, L000, A000)

            End With


            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Uses the same argument order as the T114 and T124 date functions: L000, D000, D001, then
    ''' A004.
    ''' </summary>
    Public Function T144_FillBy_L000_D000_OVER_D001_UNDER_A004(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal L000 As Integer, ByVal D000 As Date, ByVal D001 As Date, ByVal A004 As String, Optional ByVal ClearBeforeFill As Boolean = True) As Boolean
        Try
            'ClearBeforeFillは、自動でTrueにセットされています。
            Dim daT144 As New DataSet_HyoujyunTableAdapters.T144TableAdapter
            With daT144
                .Connection.ConnectionString = _strConnectionString
                .ClearBeforeFill = ClearBeforeFill
                .FillBy_L000_D000_OVER_D001_UNDER_A004(ds_Hyoujyun.T144, L000, D000, D001, A004)

            End With
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Loads the T146 rows for one L000. ClearBeforeFill is not set, so the adapter's initial
    ''' setting decides whether T146 is emptied.
    ''' </summary>
    Public Function T146_Fill_L000(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal L000 As Integer) As Boolean
        Try
            Dim daT146 As New DataSet_HyoujyunTableAdapters.T146TableAdapter
            With daT146
                .Connection.ConnectionString = _strConnectionString
                .FillBy_L000(ds_Hyoujyun.T146, L000)

            End With
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Adds an L004 filter and a D000 and D001 pair to the L000 filter, and again leaves
    ''' ClearBeforeFill untouched.
    ''' </summary>
    Public Function T146_Fill_L000_L004_AND_UNDER_D000_AND_ORVER_D001(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal L000 As Integer, ByVal L004 As Integer, ByVal D000 As Date, ByVal D001 As Date) As Boolean
        Try
            Dim daT146 As New DataSet_HyoujyunTableAdapters.T146TableAdapter
            With daT146
                .Connection.ConnectionString = _strConnectionString
                .FillBy_L000_L004_AND_UNDER_D000_AND_ORVER_D001(ds_Hyoujyun.T146, L000, L004, D000, D001)

            End With
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Loads the T150 rows that T150_Update below writes back after the caller edits them in this
    ''' same table.
    ''' </summary>
    Public Function T150_FillBy_L000_A000(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal L000 As Integer, ByVal A000 As String, Optional ByVal ClearBeforeFill As Boolean = True) As Boolean
        Try
            'ClearBeforeFillは、自動でTrueにセットされています。 
            Dim daT150 As New DataSet_HyoujyunTableAdapters.T150TableAdapter
            With daT150
                .Connection.ConnectionString = _strConnectionString
                .ClearBeforeFill = ClearBeforeFill
                .FillBy_L000_A000(ds_Hyoujyun.T150, L000, A000)


            End With


            Return True 
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Sends every pending insert, update and delete in ds_Hyoujyun.T150 to the database through
    ''' the adapter's commands, and drops the row count that Update returns. Rows saved before a
    ''' failing row keep their accepted state, and the failure is rethrown as an
    ''' ApplicationException.
    ''' </summary>
    Public Function T150_Update(ByVal ds_Hyoujyun As DataSet_Hyoujyun) As Boolean
        Try
            Dim AdapterT150 As New DataSet_HyoujyunTableAdapters.T150TableAdapter
            With AdapterT150
                .Connection.ConnectionString = _strConnectionString
                ' Must run before any T150 load with ClearBeforeFill True, because that clear
                ' would drop the pending changes this call sends.
                .Update(ds_Hyoujyun.T150)

            End With

            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Runs the same query as T151_FillBy_L000_A000 below but gives no ClearBeforeFill choice, so
    ''' the adapter's initial setting applies.
    ''' </summary>
    Public Function T151_Fill_L000_A000(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal L000 As Integer, ByVal A000 As String) As Boolean
        Try
            Dim daT151 As New DataSet_HyoujyunTableAdapters.T151TableAdapter
            With daT151
                .Connection.ConnectionString = _strConnectionString
                .FillBy_L000_A000(ds_Hyoujyun.T151, L000, A000)

            End With
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Loads the T151 rows matching L000 and A000, with ClearBeforeFill chosen by the caller and
    ''' defaulting to True.
    ''' </summary>
    Public Function T151_FillBy_L000_A000(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal L000 As Integer, ByVal A000 As String, Optional ByVal ClearBeforeFill As Boolean = True) As Boolean
        Try
            'ClearBeforeFillは、自動でTrueにセットされています。 
            Dim daT151 As New DataSet_HyoujyunTableAdapters.T151TableAdapter
            With daT151
                .Connection.ConnectionString = _strConnectionString
                .ClearBeforeFill = ClearBeforeFill
                .FillBy_L000_A000(ds_Hyoujyun.T151, L000, A000)


            End With


            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Narrows the L000 and A000 filter further by L003 and by I000 and I001. Those two are Short,
    ''' so values outside -32768 to 32767 cannot reach the query.
    ''' </summary>
    Public Function T151_FillBy_L000_A000_L003_I000_I001(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal L000 As Integer, ByVal A000 As String, ByVal L003 As Integer, ByVal I000 As Short, ByVal I001 As Short) As Boolean
        Try
            Dim daT151 As New DataSet_HyoujyunTableAdapters.T151TableAdapter
            With daT151
                .Connection.ConnectionString = _strConnectionString
                .FillBy_L000_A000_L003_I000_I001(ds_Hyoujyun.T151, L000, A000, L003, I000, I001)

            End With
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Writes back pending T151 changes in the same way T150_Update does. Load T151 first, so the
    ''' rows being edited exist in the table.
    ''' </summary>
    Public Function T151_Update(ByVal ds_Hyoujyun As DataSet_Hyoujyun) As Boolean
        Try
            Dim AdapterT151 As New DataSet_HyoujyunTableAdapters.T151TableAdapter
            With AdapterT151
                .Connection.ConnectionString = _strConnectionString
                .Update(ds_Hyoujyun.T151)

            End With

            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Runs the same query as T152_FillBy_L000_A000 below but gives no ClearBeforeFill choice.
    ''' </summary>
    Public Function T152_Fill_L000_A000(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal L000 As Integer, ByVal A000 As String) As Boolean
        Try
            Dim daT152 As New DataSet_HyoujyunTableAdapters.T152TableAdapter
            With daT152
                .Connection.ConnectionString = _strConnectionString
                .FillBy_L000_A000(ds_Hyoujyun.T152, L000, A000)

            End With
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    Public Function T152_FillBy_L000_A000(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal L000 As Integer, ByVal A000 As String, Optional ByVal ClearBeforeFill As Boolean = True) As Boolean
        Try
            'ClearBeforeFillは、自動でTrueにセットされています。 
            Dim daT152 As New DataSet_HyoujyunTableAdapters.T152TableAdapter
            With daT152
                .Connection.ConnectionString = _strConnectionString
                .ClearBeforeFill = ClearBeforeFill
                .FillBy_L000_A000(ds_Hyoujyun.T152, L000, A000)


            End With


            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Saves pending T152 changes. A T152 load with ClearBeforeFill True between editing and this
    ''' call would leave nothing to save.
    ''' </summary>
    Public Function T152_Update(ByVal ds_Hyoujyun As DataSet_Hyoujyun) As Boolean
        Try
            Dim AdapterT152 As New DataSet_HyoujyunTableAdapters.T152TableAdapter
            With AdapterT152
                .Connection.ConnectionString = _strConnectionString
                .Update(ds_Hyoujyun.T152)

            End With

            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Runs the same query as T153_FillBy_L000_A000 below but leaves ClearBeforeFill at the
    ''' adapter's initial setting.
    ''' </summary>
    Public Function T153_Fill_L000_A000(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal L000 As Integer, ByVal A000 As String) As Boolean
        Try
            Dim daT153 As New DataSet_HyoujyunTableAdapters.T153TableAdapter
            With daT153
                .Connection.ConnectionString = _strConnectionString
                .FillBy_L000_A000(ds_Hyoujyun.T153, L000, A000)

            End With
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    Public Function T153_FillBy_L000_A000(ByVal ds_Hyoujyun As DataSet_Hyoujyun, _
                                          ByVal L000 As Integer, _
                                          ByVal A000 As String, _
                                          Optional ByVal ClearBeforeFill As Boolean = True) As Boolean
        Try
            'ClearBeforeFillは、自動でTrueにセットされています。
            Dim daT153 As New DataSet_HyoujyunTableAdapters.T153TableAdapter

            With daT153
                .Connection.ConnectionString = _strConnectionString
                .ClearBeforeFill = ClearBeforeFill
                .FillBy_L000_A000(ds_Hyoujyun.T153, L000, A000)



            End With

            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Adds a Short I000 filter to L000 and A000. The trailing a in this function's name is not
    ''' part of the adapter method it calls.
    ''' </summary>
    Public Function T153_FillBy_L000_A000_I000a(ByVal ds_Hyoujyun As DataSet_Hyoujyun, _
                                          ByVal L000 As Integer, _
                                          ByVal A000 As String, _
                                          ByVal I000 As Short) As Boolean
        Try
            Dim daT153 As New DataSet_HyoujyunTableAdapters.T153TableAdapter
            With daT153
                .Connection.ConnectionString = _strConnectionString
                .FillBy_L000_A000_I000(ds_Hyoujyun.T153, L000, A000, I000)

            End With

            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Saves pending T153 changes through the adapter's commands, like the other Update functions
    ''' in this file.
    ''' </summary>
    Public Function T153_Update(ByVal ds_Hyoujyun As DataSet_Hyoujyun) As Boolean
        Try
            Dim AdapterT153 As New DataSet_HyoujyunTableAdapters.T153TableAdapter
            With AdapterT153
                .Connection.ConnectionString = _strConnectionString
                .Update(ds_Hyoujyun.T153)

            End With

            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Loads the whole T154 table, with ClearBeforeFill left at the adapter's initial setting.
    ''' </summary>
    Public Function T154_Fill(ByVal ds_Hyoujyun As DataSet_Hyoujyun) As Boolean
        Try
            'ClearBeforeFill = True 削除後のデータ復元処理でデータが消失する
            Dim daT154 As New DataSet_HyoujyunTableAdapters.T154TableAdapter
            With daT154
                .Connection.ConnectionString = _strConnectionString
                .Fill(ds_Hyoujyun.T154)

            End With

            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' T154を選択する
    ''' </summary>
    ''' <param name="ds_Hyoujyun">データセット</param>
    ''' <param name="L000">行データID</param>
    Public Function T154_FillBy_L000(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal L000 As Integer, ByVal ClearBeforeFill As Boolean) As Boolean
        ' The caller must pass ClearBeforeFill: True empties T154 before loading the L000 rows,
        ' and False keeps the rows already present.
        Try
            Dim daT154 As New DataSet_HyoujyunTableAdapters.T154TableAdapter
            With daT154
                .Connection.ConnectionString = _strConnectionString
                .ClearBeforeFill = ClearBeforeFill
                .FillBy_L000(ds_Hyoujyun.T154, L000)

            End With

            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Two functions load T154 by L000 and A000: this one leaves ClearBeforeFill alone, and the
    ''' next lets the caller set it.
    ''' </summary>
    Public Function T154_Fill_L000_A000(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal L000 As Integer, ByVal A000 As String) As Boolean
        Try
            Dim daT154 As New DataSet_HyoujyunTableAdapters.T154TableAdapter
            With daT154
                .Connection.ConnectionString = _strConnectionString
                .FillBy_L000_A000(ds_Hyoujyun.T154, L000, A000)

            End With

            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    Public Function T154_FillBy_L000_A000(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal L000 As Integer, ByVal A000 As String, Optional ByVal ClearBeforeFill As Boolean = True) As Boolean
        Try
            'ClearBeforeFillは、自動でTrueにセットされています。
            Dim daT154 As New DataSet_HyoujyunTableAdapters.T154TableAdapter
            With daT154
                .Connection.ConnectionString = _strConnectionString
                .ClearBeforeFill = ClearBeforeFill
                .FillBy_L000_A000(ds_Hyoujyun.T154, L000, A000)

            End With

            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' As with T144_FillBy_L000_A000_LIKE, no wildcard characters are added to A000 before it
    ''' reaches the adapter's LIKE query.
    ''' </summary>
    Public Function T154_FillBy_L000_A000_LIKE(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal L000 As Integer, ByVal A000 As String, Optional ByVal ClearBeforeFill As Boolean = True) As Boolean
        Try
            'ClearBeforeFillは、自動でTrueにセットされています。
            Dim daT154 As New DataSet_HyoujyunTableAdapters.T154TableAdapter
            With daT154
                .Connection.ConnectionString = _strConnectionString
                .ClearBeforeFill = ClearBeforeFill
                .FillBy_L000_A000_LIKE(ds_Hyoujyun.T154, A000, L000)

            End With

            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Matches on A000 alone, across every L000 value, and does not set ClearBeforeFill.
    ''' </summary>
    Public Function T154_Fill_A000_LIKE(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal A000 As String) As Boolean
        Try
            Dim daT154 As New DataSet_HyoujyunTableAdapters.T154TableAdapter
            With daT154
                .Connection.ConnectionString = _strConnectionString
                .FillBy_A000_LIKE(ds_Hyoujyun.T154, A000)

            End With

            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' A004 and A0041 are two separate strings sent along with the D000 and D001 dates. The bound
    ''' each one sets comes from the adapter query of the same name.
    ''' </summary>
    Public Function T154_FillBy_L000_D000_OVER_D001_UNDER_A004_OVER_A004_UNDER(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal L000 As Integer, ByVal D000 As Date, ByVal D001 As Date, ByVal A004 As String, ByVal A0041 As String, Optional ByVal ClearBeforeFill As Boolean = True) As Boolean
        Try
            'ClearBeforeFillは、自動でTrueにセットされています。
            Dim daT154 As New DataSet_HyoujyunTableAdapters.T154TableAdapter
            With daT154
                .Connection.ConnectionString = _strConnectionString
                .ClearBeforeFill = ClearBeforeFill
                .FillBy_L000_D000_OVER_D001_UNDER_A004_OVER_A004_UNDER(ds_Hyoujyun.T154, L000, D000, D001, A004, A0041)

            End With
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
End Class
