' Provides database operations on the U000 to U043 tables, all against the single connection
' string given to the constructor. The copy methods duplicate every row of one table from one L001
' value to another under the same L000, each with one INSERT...SELECT statement over OleDb. The
' delete methods hand a fixed table name to the shared ADO_DELETE_L000_L001 and
' ADO_DELETE_L000_L001_IN helpers. The count methods return a table's row total, and Fill loads
' the typed DataSet_Sagyo tables for one L000 through generated table adapters. Every method
' builds and releases its own connection or adapter, so the connection string is the only state
' shared between calls, and errors reach callers as ApplicationException carrying only the
' original message.
Partial Public Class DataManager_Sagyo
    Inherits DataManager_Base

    Public Event Update_ProgressChanged As Update_ProgressChangedEventHandler


    ''' <summary>
    ''' Only the connection string is kept; each method below opens its own connection or adapter
    ''' from it, so calls can be made in any order without sharing an open connection.
    ''' </summary>
    Public Sub New(ByVal strConnectionString As String)
        _strConnectionString = strConnectionString
    End Sub

#Region "ADO_COPY_L000_L001"


#Region "ADO_COPY_L000_L001"
    ''' <summary>
    ''' Copies every U031 row whose key pair is (L000, oldL001) into new rows keyed (L000, newL001),
    ''' with all other columns taken unchanged from the source row. For example, L000=5, oldL001=1
    ''' and newL001=2 make the SELECT read the rows WHERE L000=5 AND L001=1 and insert each one
    ''' again with L001 set to 2. The numbers are concatenated straight into the SQL text; being
    ''' Integer parameters, they can only add digits and a minus sign.
    ''' </summary>
    Public Function ADO_COPY_U031_L000_L001(ByVal L000 As Integer, ByVal oldL001 As Integer, ByVal newL001 As Integer) As Boolean
        Dim conn As New OleDb.OleDbConnection
        conn.ConnectionString = _strConnectionString
        Try
            Dim cmd As New OleDb.OleDbCommand
            cmd.Connection = conn
            ' INSERT INTO names no target columns, so values are matched by position: the two
            ' computed keys come first and the copied columns must stay in exactly the table's
            ' column order. Adding, removing or reordering a column in U031 means changing this
            ' list to match, or the insert fails or writes values into the wrong columns.
            cmd.CommandText = _
              " INSERT INTO U031  SELECT " & L000 & " AS L000 ," & newL001 & " AS L001 , " & _
              " U031.B000, U031.A001, U031.A006, U031.A007, U031.A008, U031.L006, U031.L007, U031.I000, U031.I001, U031.I002, U031.I003, U031.I004, U031.I005, U031.D000, U031.D001, U031.D010, U031.D011, U031.D012, U031.D013, U031.D014, U031.D015, U031.E010, U031.C010, U031.C011, U031.I010, U031.I011, U031.L010, U031.I015, U031.I016, U031.I012, U031.I013, U031.L011, U031.I017, U031.I018, U031.I020, U031.I021, U031.I022, U031.I023, U031.I030, U031.I031, U031.I032, U031.I033, U031.I040, U031.I041, U031.I042, U031.I043, U031.I050, U031.I051, U031.I052, U031.I053, U031.I054, U031.I055, U031.I056, U031.I057, U031.I058, U031.I059, U031.I060, U031.I061, U031.I062, U031.I063, U031.I064, U031.I065, U031.I066, U031.I067, U031.I068, U031.I069, U031.I070, U031.I071, U031.I072, U031.I073, U031.I074, U031.I075, U031.I076, U031.I077, U031.I078, U031.I079, U031.I080, U031.I081, U031.I082, U031.I083, U031.I084, U031.I085, U031.I086, U031.I087, U031.I088, U031.I089, U031.L020, U031.L021, U031.L022, U031.L023, U031.L024, U031.L025, U031.L026, U031.L027, U031.L028, U031.L029, U031.L030, U031.L031, U031.L032, U031.L033, U031.L034, U031.L035, U031.L036, U031.L037, U031.L038, U031.L039, U031.A010, U031.A011, U031.A012, U031.A013, U031.A014, U031.A015, U031.A016, U031.A017, U031.A018, U031.A019, U031.A020, U031.A021, U031.A022, U031.A023, U031.A024, U031.A025, U031.A026, U031.A027, U031.A028, U031.A029, U031.A030, U031.A031, U031.A032, U031.A033, U031.A034, U031.A035, U031.A036, U031.A037, U031.A038, U031.A039, U031.A040, U031.A041, U031.A042, U031.A043, U031.A044, U031.A045, U031.A046, U031.A047, U031.A048, U031.A049, U031.M010, U031.M011, U031.M012, U031.M013, U031.M014, U031.M015, U031.M020, U031.M021, U031.M022, U031.M023, U031.M024, U031.M025, U031.M030, U031.M031, U031.M032, U031.M033, U031.M034, U031.M035, U031.M100, U031.M101, U031.M102, U031.M103, U031.M104, U031.M105, U031.M106, U031.M107, U031.M108, U031.M109, U031.M110, U031.M111, U031.M112, U031.M113, U031.M114, U031.M115, U031.M116, U031.M117, U031.M118, U031.M119, U031.M150, U031.M151, U031.M152, U031.M153, U031.M154, U031.M155, U031.M156, U031.M157, U031.M158, U031.M159, U031.S010, U031.S020, U031.S021, U031.S022, U031.S023, U031.S024, U031.S030, U031.S031, U031.S032, U031.S033, U031.S034, U031.S035, U031.S036, U031.S037, U031.S038, U031.S039, U031.M900" & _
              " FROM U031 WHERE L000=" & L000 & " AND L001=" & oldL001
            ' The connection is opened only for the single ExecuteNonQuery and closed straight
            ' after, so no connection stays open between calls.
            conn.Open()
            cmd.ExecuteNonQuery()
            conn.Close()
            ' True is returned whenever the statement runs, including when no source rows match
            ' and nothing is inserted; the affected-row count from ExecuteNonQuery is not checked.
            Return True
        Catch ex As System.Exception
            ' Closing here releases the connection on the failure path too, whether the error came
            ' from Open or from the execute.
            conn.Close()
            ' Only the message carries over; the original exception type and stack trace are not
            ' kept, so callers can only catch ApplicationException.
            Throw New ApplicationException(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Same copy pattern as the U031 method, for U040: rows under (L000, oldL001) are inserted
    ''' again under (L000, newL001). The column list after the two keys must follow U040's column
    ''' order exactly, because the INSERT matches values by position.
    ''' </summary>
    Public Function ADO_COPY_U040_L000_L001(ByVal L000 As Integer, ByVal oldL001 As Integer, ByVal newL001 As Integer) As Boolean
        Dim conn As New OleDb.OleDbConnection
        conn.ConnectionString = _strConnectionString
        Try
            Dim cmd As New OleDb.OleDbCommand
            cmd.Connection = conn
            cmd.CommandText = _
              " INSERT INTO U040  SELECT " & L000 & " AS L000 ," & newL001 & " AS L001 , " & _
              " U040.B000, U040.L002, U040.L005, U040.D000, U040.I000, U040.I001, U040.I002, U040.A000, U040.A001, U040.A003, U040.A004, U040.A006, U040.A007, U040.A008, U040.A010, U040.A011, U040.A012, U040.A013, U040.A014, U040.A015, U040.A016, U040.A017, U040.A018, U040.A019, U040.D010, U040.D011, U040.D012, U040.D013, U040.C010, U040.C011, U040.C012, U040.C013, U040.C014, U040.C015, U040.O010, U040.C020, U040.C030, U040.C031, U040.C032, U040.C033, U040.C034, U040.C035, U040.O030, U040.O031, U040.O035, U040.I010, U040.I011, U040.I012, U040.I013, U040.I014, U040.I015, U040.M010, U040.M011, U040.M012, U040.M013, U040.M014, U040.M015, U040.I020, U040.I021, U040.I022, U040.I023, U040.I024, U040.I025, U040.I026, U040.I027, U040.I028, U040.A020, U040.C040, U040.O040, U040.M100, U040.M150, U040.A030, U040.I030, U040.I031, U040.I032, U040.M030, U040.M031, U040.M032, U040.M033, U040.M034, U040.I033, U040.I034, U040.I035, U040.A040, U040.I040, U040.I041, U040.I042, U040.I043, U040.I044, U040.I045, U040.I046, U040.I047, U040.I048, U040.I049, U040.A050, U040.A051, U040.A052, U040.A053, U040.C050, U040.C051, U040.C052, U040.C053, U040.I050, U040.I051, U040.I052, U040.I053, U040.I054, U040.I055, U040.C060, U040.C061, U040.C062, U040.C063, U040.C064, U040.C065, U040.S010, U040.S030, U040.S031, U040.S032, U040.S033, U040.S034, U040.S035, U040.S036, U040.S037, U040.S038, U040.S039, U040.M900 " & _
              " FROM U040 WHERE L000=" & L000 & " AND L001=" & oldL001
            conn.Open()
            cmd.ExecuteNonQuery()
            conn.Close()
            Return True
        Catch ex As System.Exception
            conn.Close()
            Throw New ApplicationException(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Copies U041 rows from (L000, oldL001) to (L000, newL001) in the same way; the short column
    ''' list must still match U041's full column order by position.
    ''' </summary>
    Public Function ADO_COPY_U041_L000_L001(ByVal L000 As Integer, ByVal oldL001 As Integer, ByVal newL001 As Integer) As Boolean
        Dim conn As New OleDb.OleDbConnection
        conn.ConnectionString = _strConnectionString
        Try
            Dim cmd As New OleDb.OleDbCommand
            cmd.Connection = conn
            cmd.CommandText = _
              " INSERT INTO U041  SELECT " & L000 & " AS L000 ," & newL001 & " AS L001 , " & _
              " U041.B000, U041.L002, U041.I000, U041.L004, U041.A001, U041.A002, U041.A003, U041.A011, U041.A012, U041.A013, U041.M010, U041.E010, U041.M900 " & _
              " FROM U041 WHERE L000=" & L000 & " AND L001=" & oldL001
            conn.Open()
            cmd.ExecuteNonQuery()
            conn.Close()
            Return True
        Catch ex As System.Exception
            conn.Close()
            Throw New ApplicationException(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Copies U042 rows from (L000, oldL001) to (L000, newL001); as with the other copies, a source
    ''' set with no rows inserts nothing and still returns True.
    ''' </summary>
    Public Function ADO_COPY_U042_L000_L001(ByVal L000 As Integer, ByVal oldL001 As Integer, ByVal newL001 As Integer) As Boolean
        Dim conn As New OleDb.OleDbConnection
        conn.ConnectionString = _strConnectionString
        Try
            Dim cmd As New OleDb.OleDbCommand
            cmd.Connection = conn
            cmd.CommandText = _
              " INSERT INTO U042  SELECT " & L000 & " AS L000 ," & newL001 & " AS L001 , " & _
              " U042.B000, U042.L002, U042.I000, U042.A001, U042.A010, U042.A011, U042.A012, U042.A013, U042.C010, U042.I010, U042.M010, U042.M011, U042.M900 " & _
              " FROM U042 WHERE L000=" & L000 & " AND L001=" & oldL001
            conn.Open()
            cmd.ExecuteNonQuery()
            conn.Close()
            Return True
        Catch ex As System.Exception
            conn.Close()
            Throw New ApplicationException(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Copies U043 rows from (L000, oldL001) to (L000, newL001), with the listed columns following
    ''' U043's order after the two computed keys.
    ''' </summary>
    Public Function ADO_COPY_U043_L000_L001(ByVal L000 As Integer, ByVal oldL001 As Integer, ByVal newL001 As Integer) As Boolean
        Dim conn As New OleDb.OleDbConnection
        conn.ConnectionString = _strConnectionString
        Try
            Dim cmd As New OleDb.OleDbCommand
            cmd.Connection = conn
            cmd.CommandText = _
              " INSERT INTO U043  SELECT " & L000 & " AS L000 ," & newL001 & " AS L001 , " & _
              " U043.B000, U043.L002, U043.I000, U043.L010, U043.L003, U043.L011, U043.M010, U043.M900 " & _
              " FROM U043 WHERE L000=" & L000 & " AND L001=" & oldL001
            conn.Open()
            cmd.ExecuteNonQuery()
            conn.Close()
            Return True
        Catch ex As System.Exception
            conn.Close()
            Throw New ApplicationException(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Copies U000 rows from (L000, oldL001) to (L000, newL001). Like every copy here, it runs on
    ''' its own connection without a transaction, so copying several tables is not atomic: a failure
    ''' partway leaves the tables that were already copied in place.
    ''' </summary>
    Public Function ADO_COPY_U000_L000_L001(ByVal L000 As Integer, ByVal oldL001 As Integer, ByVal newL001 As Integer) As Boolean
        Dim conn As New OleDb.OleDbConnection
        conn.ConnectionString = _strConnectionString
        Try
            Dim cmd As New OleDb.OleDbCommand
            cmd.Connection = conn
            cmd.CommandText = _
              " INSERT INTO U000  SELECT " & L000 & " AS L000 ," & newL001 & " AS L001 , " & _
              " U000.B000, U000.L002, U000.L004, U000.L003, U000.L005, U000.L006, U000.L007, U000.L008, U000.I000, U000.I001, U000.I006, U000.I010, U000.I011, U000.L010, U000.M900 " & _
              " FROM U000 WHERE L000=" & L000 & " AND L001=" & oldL001
            conn.Open()
            cmd.ExecuteNonQuery()
            conn.Close()
            Return True
        Catch ex As System.Exception
            conn.Close()
            Throw New ApplicationException(ex.Message)
        End Try
    End Function


#End Region


#End Region

#Region "ADO_DELETE_L000_L001"

    ''' <summary>
    ''' Fixes the table name as U031 and passes the key pair on to ADO_DELETE_L000_L001, so callers
    ''' never supply a table name as text. Despite its name, newL001 is simply the L001 value passed
    ''' through.
    ''' </summary>
    Public Function ADO_DELETE_U031_L000_L001(ByVal L000 As Integer, ByVal newL001 As Integer) As Boolean
        Return ADO_DELETE_L000_L001("U031", L000, newL001)
    End Function

    ''' <summary>
    ''' Passes table U040 with the L000 and L001 pair to the shared ADO_DELETE_L000_L001 helper and
    ''' returns its result.
    ''' </summary>
    Public Function ADO_DELETE_U040_L000_L001(ByVal L000 As Integer, ByVal newL001 As Integer) As Boolean
        Return ADO_DELETE_L000_L001("U040", L000, newL001)
    End Function

    ''' <summary>
    ''' Passes table U041 with the L000 and L001 pair to ADO_DELETE_L000_L001.
    ''' </summary>
    Public Function ADO_DELETE_U041_L000_L001(ByVal L000 As Integer, ByVal newL001 As Integer) As Boolean
        Return ADO_DELETE_L000_L001("U041", L000, newL001)
    End Function

    ''' <summary>
    ''' Passes table U042 with the L000 and L001 pair to ADO_DELETE_L000_L001.
    ''' </summary>
    Public Function ADO_DELETE_U042_L000_L001(ByVal L000 As Integer, ByVal newL001 As Integer) As Boolean
        Return ADO_DELETE_L000_L001("U042", L000, newL001)
    End Function

    ''' <summary>
    ''' Passes table U043 with the L000 and L001 pair to ADO_DELETE_L000_L001.
    ''' </summary>
    Public Function ADO_DELETE_U043_L000_L001(ByVal L000 As Integer, ByVal newL001 As Integer) As Boolean
        Return ADO_DELETE_L000_L001("U043", L000, newL001)
    End Function

    ''' <summary>
    ''' Passes table U000 with the L000 and L001 pair to ADO_DELETE_L000_L001.
    ''' </summary>
    Public Function ADO_DELETE_U000_L000_L001(ByVal L000 As Integer, ByVal newL001 As Integer) As Boolean
        Return ADO_DELETE_L000_L001("U000", L000, newL001)
    End Function

    ''' <summary>
    ''' List form for U031: the whole lstL001 list goes with one L000 to ADO_DELETE_L000_L001_IN, so
    ''' several L001 values under that L000 are handled in one call rather than one call per value.
    ''' </summary>
    Public Function ADO_DELETE_U031_L000_L001_IN(ByVal L000 As Integer, ByVal lstL001 As List(Of Integer)) As Boolean
        Return ADO_DELETE_L000_L001_IN("U031", L000, lstL001)
    End Function

    ''' <summary>
    ''' Passes table U040, one L000 and the L001 list to ADO_DELETE_L000_L001_IN.
    ''' </summary>
    Public Function ADO_DELETE_U040_L000_L001_IN(ByVal L000 As Integer, ByVal lstL001 As List(Of Integer)) As Boolean
        Return ADO_DELETE_L000_L001_IN("U040", L000, lstL001)
    End Function

    ''' <summary>
    ''' Passes table U041, one L000 and the L001 list to ADO_DELETE_L000_L001_IN.
    ''' </summary>
    Public Function ADO_DELETE_U041_L000_L001_IN(ByVal L000 As Integer, ByVal lstL001 As List(Of Integer)) As Boolean
        Return ADO_DELETE_L000_L001_IN("U041", L000, lstL001)
    End Function

    ''' <summary>
    ''' Passes table U042, one L000 and the L001 list to ADO_DELETE_L000_L001_IN.
    ''' </summary>
    Public Function ADO_DELETE_U042_L000_L001_IN(ByVal L000 As Integer, ByVal lstL001 As List(Of Integer)) As Boolean
        Return ADO_DELETE_L000_L001_IN("U042", L000, lstL001)
    End Function

    ''' <summary>
    ''' Passes table U043, one L000 and the L001 list to ADO_DELETE_L000_L001_IN.
    ''' </summary>
    Public Function ADO_DELETE_U043_L000_L001_IN(ByVal L000 As Integer, ByVal lstL001 As List(Of Integer)) As Boolean
        Return ADO_DELETE_L000_L001_IN("U043", L000, lstL001)
    End Function

    ''' <summary>
    ''' Passes table U000, one L000 and the L001 list to ADO_DELETE_L000_L001_IN.
    ''' </summary>
    Public Function ADO_DELETE_U000_L000_L001_IN(ByVal L000 As Integer, ByVal lstL001 As List(Of Integer)) As Boolean
        Return ADO_DELETE_L000_L001_IN("U000", L000, lstL001)
    End Function

#End Region


#Region "ADO_Count_Tablename"

    ''' <summary>
    ''' Returns the number of rows in the whole U000 table, with no L000 filter. ExecuteScalar gives
    ''' back an Object, which is converted implicitly into the Int32 local and then widened to the
    ''' Int64 return type.
    ''' </summary>
    Public Function ADO_Count_U000() As Int64
        Try
            Dim conn As New OleDb.OleDbConnection
            conn.ConnectionString = _strConnectionString

            ' Errors from opening or running the query are caught here first, after closing the
            ' connection. The ApplicationException thrown here is then caught again by the outer
            ' handler and wrapped a second time with the same message.
            Try
                Dim cmd As New OleDb.OleDbCommand
                cmd.Connection = conn
                cmd.CommandText = " SELECT count(*) FROM U000"
                conn.Open()
                Dim lngRecordCount As Int32 = cmd.ExecuteScalar()
                conn.Close()
                Return lngRecordCount
            Catch ex As System.Exception
                conn.Close()
                Throw New ApplicationException(ex.Message)
            End Try

        Catch ex As System.Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Counts every row of U040 in the same way as ADO_Count_U000, through an Int32 local that is
    ''' widened to Int64 on return.
    ''' </summary>
    Public Function ADO_Count_U040() As Int64
        Try
            Dim conn As New OleDb.OleDbConnection
            conn.ConnectionString = _strConnectionString

            Try
                Dim cmd As New OleDb.OleDbCommand
                cmd.Connection = conn
                cmd.CommandText = " SELECT count(*) FROM U040"
                conn.Open()
                Dim lngRecordCount As Int32 = cmd.ExecuteScalar()
                conn.Close()
                Return lngRecordCount
            Catch ex As System.Exception
                conn.Close()
                Throw New ApplicationException(ex.Message)
            End Try

        Catch ex As System.Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Counts every row of U042 in the same way, through an Int32 local widened to Int64.
    ''' </summary>
    Public Function ADO_Count_U042() As Int64
        Try
            Dim conn As New OleDb.OleDbConnection
            conn.ConnectionString = _strConnectionString

            Try
                Dim cmd As New OleDb.OleDbCommand
                cmd.Connection = conn
                cmd.CommandText = " SELECT count(*) FROM U042"
                conn.Open()
                Dim lngRecordCount As Int32 = cmd.ExecuteScalar()
                conn.Close()
                Return lngRecordCount
            Catch ex As System.Exception
                conn.Close()
                Throw New ApplicationException(ex.Message)
            End Try

        Catch ex As System.Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Counts every row of U043 in the same way, through an Int32 local widened to Int64.
    ''' </summary>
    Public Function ADO_Count_U043() As Int64
        Try
            Dim conn As New OleDb.OleDbConnection
            conn.ConnectionString = _strConnectionString

            Try
                Dim cmd As New OleDb.OleDbCommand
                cmd.Connection = conn
                cmd.CommandText = " SELECT count(*) FROM U043"
                conn.Open()
                Dim lngRecordCount As Int32 = cmd.ExecuteScalar()
                conn.Close()
                Return lngRecordCount
            Catch ex As System.Exception
                conn.Close()
                Throw New ApplicationException(ex.Message)
            End Try

        Catch ex As System.Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function


#End Region

#Region "Fill Datasets"


    ''' <summary>
    ''' Loads each listed table of ds_Sagyo with the rows for one L000, in a fixed order from U000
    ''' to U043. Every step uses the two-argument overload, so each adapter keeps its own
    ''' ClearBeforeFill setting. If any step returns False, Fill returns False at once and the later
    ''' tables are left unfilled. An exception from any step ends the whole load as an
    ''' ApplicationException.
    ''' </summary>
    Public Function Fill(ByVal ds_Sagyo As DataSet_Sagyo, ByVal L000 As Integer) As Boolean
        Try
            If U000_FillBy_L000(ds_Sagyo, L000) = False Then Return False
            If U010_FillBy_L000(ds_Sagyo, L000) = False Then Return False
            If U014_FillBy_L000(ds_Sagyo, L000) = False Then Return False
            If U020_FillBy_L000(ds_Sagyo, L000) = False Then Return False
            If U024_FillBy_L000(ds_Sagyo, L000) = False Then Return False
            If U030_FillBy_L000(ds_Sagyo, L000) = False Then Return False

            If U031_FillBy_L000(ds_Sagyo, L000) = False Then Return False

            If U040_FillBy_L000(ds_Sagyo, L000) = False Then Return False

            If U041_FillBy_L000(ds_Sagyo, L000) = False Then Return False
            ' U042 is the only step given a second attempt: if the first fill throws, the same
            ' fill runs once more. If the second attempt also throws, its exception reaches the
            ' outer handler and Fill stops before U043.
            Try
                If U042_FillBy_L000(ds_Sagyo, L000) = False Then Return False
            Catch ex As Exception
                If U042_FillBy_L000(ds_Sagyo, L000) = False Then Return False
            End Try
            If U043_FillBy_L000(ds_Sagyo, L000) = False Then Return False


            Return True
        Catch ex As System.Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sets ClearBeforeFill on the adapter before filling. When it is False, the rows read for L000
    ''' are added to whatever ds_Sagyo.U000 already holds instead of replacing it, so rows for
    ''' several L000 values can be loaded together. The two-argument overload below leaves the
    ''' adapter's own default in place.
    ''' </summary>
    Public Function U000_FillBy_L000(ByVal ds_Sagyo As DataSet_Sagyo, ByVal L000 As Integer, ByVal ClearBeforeFill As Boolean) As Boolean
        Try
            Dim da As New DataSet_SagyoTableAdapters.U000TableAdapter
            ' The adapter's connection string is replaced with this manager's, so the fill reads
            ' the same database as the copy and count methods rather than the one set on the
            ' adapter itself.
            da.Connection.ConnectionString = _strConnectionString
            da.ClearBeforeFill = ClearBeforeFill
            da.FillBy_L000(ds_Sagyo.U000, L000)
            Return True
        Catch ex As System.Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fills ds_Sagyo.U000 with the rows for L000 without touching ClearBeforeFill; this is the
    ''' overload that Fill calls.
    ''' </summary>
    Public Function U000_FillBy_L000(ByVal ds_Sagyo As DataSet_Sagyo, ByVal L000 As Integer) As Boolean
        Try
            Dim da As New DataSet_SagyoTableAdapters.U000TableAdapter
            da.Connection.ConnectionString = _strConnectionString
            da.FillBy_L000(ds_Sagyo.U000, L000)
            Return True
        Catch ex As System.Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fills ds_Sagyo.U010 with the rows for L000 through a fresh adapter pointed at this manager's
    ''' connection string.
    ''' </summary>
    Public Function U010_FillBy_L000(ByVal ds_Sagyo As DataSet_Sagyo, ByVal L000 As Integer) As Boolean
        Try
            Dim da As New DataSet_SagyoTableAdapters.U010TableAdapter
            da.Connection.ConnectionString = _strConnectionString
            da.FillBy_L000(ds_Sagyo.U010, L000)
            Return True
        Catch ex As System.Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fills ds_Sagyo.U014 with the rows for L000 through a fresh adapter on this manager's
    ''' connection string.
    ''' </summary>
    Public Function U014_FillBy_L000(ByVal ds_Sagyo As DataSet_Sagyo, ByVal L000 As Integer) As Boolean
        Try
            Dim da As New DataSet_SagyoTableAdapters.U014TableAdapter
            da.Connection.ConnectionString = _strConnectionString
            da.FillBy_L000(ds_Sagyo.U014, L000)
            Return True
        Catch ex As System.Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fills ds_Sagyo.U020 with the rows for L000 through a fresh adapter on this manager's
    ''' connection string.
    ''' </summary>
    Public Function U020_FillBy_L000(ByVal ds_Sagyo As DataSet_Sagyo, ByVal L000 As Integer) As Boolean
        Try
            Dim da As New DataSet_SagyoTableAdapters.U020TableAdapter
            da.Connection.ConnectionString = _strConnectionString
            da.FillBy_L000(ds_Sagyo.U020, L000)
            Return True
        Catch ex As System.Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fills ds_Sagyo.U024 with the rows for L000 through a fresh adapter on this manager's
    ''' connection string.
    ''' </summary>
    Public Function U024_FillBy_L000(ByVal ds_Sagyo As DataSet_Sagyo, ByVal L000 As Integer) As Boolean
        Try
            Dim da As New DataSet_SagyoTableAdapters.U024TableAdapter
            da.Connection.ConnectionString = _strConnectionString
            da.FillBy_L000(ds_Sagyo.U024, L000)
            Return True
        Catch ex As System.Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fills ds_Sagyo.U030 with the rows for L000 only; U030_FillBy below loads the table without
    ''' this filter.
    ''' </summary>
    Public Function U030_FillBy_L000(ByVal ds_Sagyo As DataSet_Sagyo, ByVal L000 As Integer) As Boolean
        Try
            Dim da As New DataSet_SagyoTableAdapters.U030TableAdapter
            da.Connection.ConnectionString = _strConnectionString
            da.FillBy_L000(ds_Sagyo.U030, L000)
            Return True
        Catch ex As System.Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Calls the adapter's plain Fill, so ds_Sagyo.U030 receives every row in U030 whatever its
    ''' L000 value.
    ''' </summary>
    Public Function U030_FillBy(ByVal ds_Sagyo As DataSet_Sagyo) As Boolean
        Try
            Dim da As New DataSet_SagyoTableAdapters.U030TableAdapter
            da.Connection.ConnectionString = _strConnectionString
            da.Fill(ds_Sagyo.U030)
            Return True
        Catch ex As System.Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Fills ds_Sagyo.U031 with the rows for L000 through a fresh adapter on this manager's
    ''' connection string.
    ''' </summary>
    Public Function U031_FillBy_L000(ByVal ds_Sagyo As DataSet_Sagyo, ByVal L000 As Integer) As Boolean
        Try
            Dim da As New DataSet_SagyoTableAdapters.U031TableAdapter
            da.Connection.ConnectionString = _strConnectionString
            da.FillBy_L000(ds_Sagyo.U031, L000)
            Return True
        Catch ex As System.Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same as the U000 overload with ClearBeforeFill: passing False adds the U040 rows for L000 to
    ''' the rows already in ds_Sagyo.U040.
    ''' </summary>
    Public Function U040_FillBy_L000(ByVal ds_Sagyo As DataSet_Sagyo, ByVal L000 As Integer, ByVal ClearBeforeFill As Boolean) As Boolean
        Try
            Dim da As New DataSet_SagyoTableAdapters.U040TableAdapter
            da.Connection.ConnectionString = _strConnectionString
            da.ClearBeforeFill = ClearBeforeFill
            da.FillBy_L000(ds_Sagyo.U040, L000)
            Return True
        Catch ex As System.Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Fills ds_Sagyo.U040 for L000 using the adapter's default ClearBeforeFill; Fill uses this
    ''' overload.
    ''' </summary>
    Public Function U040_FillBy_L000(ByVal ds_Sagyo As DataSet_Sagyo, ByVal L000 As Integer) As Boolean
        Try
            Dim da As New DataSet_SagyoTableAdapters.U040TableAdapter
            da.Connection.ConnectionString = _strConnectionString
            da.FillBy_L000(ds_Sagyo.U040, L000)
            Return True
        Catch ex As System.Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Narrows the U040 fill to the rows matching all three of L000, L001 and L002 through the
    ''' adapter's FillBy_L000_L001_L002 query.
    ''' </summary>
    Public Function U040_FillBy_L000_L001_L002(ByVal ds_Sagyo As DataSet_Sagyo, ByVal L000 As Integer, ByVal L001 As Integer, ByVal L002 As Integer) As Boolean
        Try
            Dim da As New DataSet_SagyoTableAdapters.U040TableAdapter
            da.Connection.ConnectionString = _strConnectionString
            da.FillBy_L000_L001_L002(ds_Sagyo.U040, L000, L001, L002)
            Return True
        Catch ex As System.Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Passing False as ClearBeforeFill adds the U041 rows for L000 to the rows already in
    ''' ds_Sagyo.U041, instead of replacing them.
    ''' </summary>
    Public Function U041_FillBy_L000(ByVal ds_Sagyo As DataSet_Sagyo, ByVal L000 As Integer, ByVal ClearBeforeFill As Boolean) As Boolean
        Try
            Dim da As New DataSet_SagyoTableAdapters.U041TableAdapter
            da.Connection.ConnectionString = _strConnectionString
            da.ClearBeforeFill = ClearBeforeFill

            da.FillBy_L000(ds_Sagyo.U041, L000)
            Return True
        Catch ex As System.Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Fills ds_Sagyo.U041 for L000 using the adapter's default ClearBeforeFill; Fill uses this
    ''' overload.
    ''' </summary>
    Public Function U041_FillBy_L000(ByVal ds_Sagyo As DataSet_Sagyo, ByVal L000 As Integer) As Boolean
        Try
            Dim da As New DataSet_SagyoTableAdapters.U041TableAdapter
            da.Connection.ConnectionString = _strConnectionString
            da.FillBy_L000(ds_Sagyo.U041, L000)
            Return True
        Catch ex As System.Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Narrows the U041 fill to the rows matching both L000 and L001 through the adapter's
    ''' FillBy_L000_L001 query.
    ''' </summary>
    Public Function U041_FillBy_L000_L001(ByVal ds_Sagyo As DataSet_Sagyo, ByVal L000 As Integer, ByVal L001 As Integer) As Boolean
        Try
            Dim da As New DataSet_SagyoTableAdapters.U041TableAdapter
            da.Connection.ConnectionString = _strConnectionString

            da.FillBy_L000_L001(ds_Sagyo.U041, L000, L001)
            Return True
        Catch ex As System.Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function


#End Region

End Class
