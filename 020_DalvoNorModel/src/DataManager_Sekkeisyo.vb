' Copies, deletes, counts and loads rows for a family of tables keyed by L000 and L001, talking to
' the database over OLE DB. Copy methods build one INSERT ... SELECT per table that duplicates
' every row under an old L001 into a new L001 within the same L000. Delete and count methods
' either pass a table name to base-class helpers or run a single scalar query. Fill methods load a
' typed DataSet through its generated table adapters. Every method opens its own connection from
' the string stored by the constructor and turns any failure into an ApplicationException carrying
' only the original message.
Option Explicit On
Imports System.Data.OleDb
Imports FenleTra

Partial Public Class DataManager_Sekkeisyo
    Inherits DataManager_Base

    ''' <summary>
    ''' The handler type is borrowed from DataManager_Sagyo so listeners of both managers can share
    ''' one handler signature; no code in this file raises the event.
    ''' </summary>
    Public Event Update_ProgressChanged As DataManager_Sagyo.Update_ProgressChangedEventHandler

    ''' <summary>
    ''' Stores the connection string in _strConnectionString. Every OleDbConnection and every table
    ''' adapter in this file reads it again at call time, so no connection is held open between
    ''' calls.
    ''' </summary>
    Sub New(ByVal strConnectionString As String)
        _strConnectionString = strConnectionString
    End Sub

#Region "Copy"

    ''' <summary>
    ''' Duplicates every T031 row with the given L000 and oldL001 as new rows with the same L000 and
    ''' L001 set to newL001. For example, L000=5, oldL001=1, newL001=2 reads the rows keyed (5,1)
    ''' and inserts copies keyed (5,2), leaving the source rows untouched. No existing rows under
    ''' newL001 are removed first, so to replace them a caller runs ADO_DELETE_T031_L000_L001 for
    ''' newL001 before this. If nothing matches, nothing is inserted and the result is still True.
    ''' </summary>
    Public Function ADO_COPY_T031_L000_L001(ByVal L000 As Integer, oldL001 As Integer, newL001 As Integer) As Boolean

        Dim sqlConnection As New OleDbConnection
        sqlConnection.ConnectionString = _strConnectionString
        Try
            Dim mySqlCommand As New OleDbCommand
            mySqlCommand.Connection = sqlConnection
            ' INSERT without a column list maps by position, so this SELECT must list L000 and
            ' L001 first and then every other T031 column in table order. A column added to T031
            ' must also be added here at the same position, or the insert fails or fills the wrong
            ' columns. The two keys are Integer parameters, so they are concatenated as plain
            ' digits, written as constant columns that replace the source values.
            mySqlCommand.CommandText = " INSERT INTO T031 " &
" SELECT " & L000 & " AS L000 ," & newL001 & " AS L001 , " &
" T031.B000, T031.A001, T031.A006, T031.A007, T031.A008, T031.L006, T031.L007, T031.I000, T031.I001, T031.I002, T031.I003, T031.I004, T031.I005, T031.D000, T031.D001, T031.D010, T031.D011, T031.D012, T031.D013, T031.D014, T031.D015, T031.E010, T031.C010, T031.C011, T031.I010, T031.I011, T031.L010, T031.I015, T031.I016, T031.I012, T031.I013, T031.L011, T031.I017, T031.I018, T031.I020, T031.I021, T031.I022, T031.I023, T031.I030, T031.I031, T031.I032, T031.I033, T031.I040, T031.I041, T031.I042, T031.I043, T031.I050, T031.I051, T031.I052, T031.I053, T031.I054, T031.I055, T031.I056, T031.I057, T031.I058, T031.I059, T031.I060, T031.I061, T031.I062, T031.I063, T031.I064, T031.I065, T031.I066, T031.I067, T031.I068, T031.I069, T031.I070, T031.I071, T031.I072, T031.I073, T031.I074, T031.I075, T031.I076, T031.I077, T031.I078, T031.I079, T031.I080, T031.I081, T031.I082, T031.I083, T031.I084, T031.I085, T031.I086, T031.I087, T031.I088, T031.I089, T031.L020, T031.L021, T031.L022, T031.L023, T031.L024, T031.L025, T031.L026, T031.L027, T031.L028, T031.L029, T031.L030, T031.L031, T031.L032, T031.L033, T031.L034, T031.L035, T031.L036, T031.L037, T031.L038, T031.L039, T031.A010, T031.A011, T031.A012, T031.A013, T031.A014, T031.A015, T031.A016, T031.A017, T031.A018, T031.A019, T031.A020, T031.A021, T031.A022, T031.A023, T031.A024, T031.A025, T031.A026, T031.A027, T031.A028, T031.A029, T031.A030, T031.A031, T031.A032, T031.A033, T031.A034, T031.A035, T031.A036, T031.A037, T031.A038, T031.A039, T031.A040, T031.A041, T031.A042, T031.A043, T031.A044, T031.A045, T031.A046, T031.A047, T031.A048, T031.A049, T031.M010, T031.M011, T031.M012, T031.M013, T031.M014, T031.M015, T031.M020, T031.M021, T031.M022, T031.M023, T031.M024, T031.M025, T031.M030, T031.M031, T031.M032, T031.M033, T031.M034, T031.M035, T031.M100, T031.M101, T031.M102, T031.M103, T031.M104, T031.M105, T031.M106, T031.M107, T031.M108, T031.M109, T031.M110, T031.M111, T031.M112, T031.M113, T031.M114, T031.M115, T031.M116, T031.M117, T031.M118, T031.M119, T031.M150, T031.M151, T031.M152, T031.M153, T031.M154, T031.M155, T031.M156, T031.M157, T031.M158, T031.M159, T031.S010, T031.S020, T031.S021, T031.S022, T031.S023, T031.S024, T031.S030, T031.S031, T031.S032, T031.S033, T031.S034, T031.S035, T031.S036, T031.S037, T031.S038, T031.S039, T031.M900 FROM T031 WHERE L000=" & L000 & " AND L001=" & oldL001

            ' The connection is opened only for the one statement and closed right after. True is
            ' returned only once ExecuteNonQuery finishes, and failure is reported by throwing,
            ' never by returning False.
            sqlConnection.Open()
            mySqlCommand.ExecuteNonQuery()
            sqlConnection.Close()
            Return True
        Catch ex As Exception
            ' The error path disposes the connection and rethrows the message as a new
            ' ApplicationException. The original exception type and stack are not attached, so
            ' callers can only inspect the message text.
            sqlConnection.Dispose()
            Throw New System.ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Same copy scheme for T040: rows under (L000, oldL001) are reinserted under (L000, newL001).
    ''' Columns such as L002 and L005 are copied unchanged, so the copies keep the same secondary
    ''' keys as their sources.
    ''' </summary>
    Public Function ADO_COPY_T040_L000_L001(ByVal L000 As Integer, oldL001 As Integer, newL001 As Integer) As Boolean

        Dim sqlConnection As New OleDbConnection
        sqlConnection.ConnectionString = _strConnectionString
        Try
            Dim mySqlCommand As New OleDbCommand
            mySqlCommand.Connection = sqlConnection
            ' Positional insert, so this list must keep T040's full column order after the leading
            ' L000 and L001 constants.
            mySqlCommand.CommandText = " INSERT INTO T040 " &
" SELECT " & L000 & " AS L000 ," & newL001 & " AS L001 , " &
" T040.B000, T040.L002, T040.L005, T040.D000, T040.I000, T040.I001, T040.I002, T040.A000, T040.A001, T040.A003, T040.A004, T040.A006, T040.A007, T040.A008, T040.A010, T040.A011, T040.A012, T040.A013, T040.A014, T040.A015, T040.A016, T040.A017, T040.A018, T040.A019, T040.D010, T040.D011, T040.D012, T040.D013, T040.C010, T040.C011, T040.C012, T040.C013, T040.C014, T040.C015, T040.O010, T040.C020, T040.C030, T040.C031, T040.C032, T040.C033, T040.C034, T040.C035, T040.O030, T040.O031, T040.O035, T040.I010, T040.I011, T040.I012, T040.I013, T040.I014, T040.I015, T040.M010, T040.M011, T040.M012, T040.M013, T040.M014, T040.M015, T040.I020, T040.I021, T040.I022, T040.I023, T040.I024, T040.I025, T040.I026, T040.I027, T040.I028, T040.A020, T040.C040, T040.O040, T040.M100, T040.M150, T040.A030, T040.I030, T040.I031, T040.I032, T040.M030, T040.M031, T040.M032, T040.M033, T040.M034, T040.I033, T040.I034, T040.I035, T040.A040, T040.I040, T040.I041, T040.I042, T040.I043, T040.I044, T040.I045, T040.I046, T040.I047, T040.I048, T040.I049, T040.A050, T040.A051, T040.A052, T040.A053, T040.C050, T040.C051, T040.C052, T040.C053, T040.I050, T040.I051, T040.I052, T040.I053, T040.I054, T040.I055, T040.C060, T040.C061, T040.C062, T040.C063, T040.C064, T040.C065, T040.S010, T040.S030, T040.S031, T040.S032, T040.S033, T040.S034, T040.S035, T040.S036, T040.S037, T040.S038, T040.S039, T040.M900  FROM T040 WHERE L000=" & L000 & " AND L001=" & oldL001
            ' Opened only around the single statement. A success returns True, and any failure
            ' goes to the catch below.
            sqlConnection.Open()
            mySqlCommand.ExecuteNonQuery()
            sqlConnection.Close()
            Return True
        Catch ex As Exception
            ' Disposes the connection and rethrows only the message text, the same error contract
            ' as the other copy methods.
            sqlConnection.Dispose()
            Throw New System.ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Copies T041 rows from (L000, oldL001) to (L000, newL001). L002, I000 and the remaining
    ''' columns keep their source values, and a source set with no rows inserts nothing and still
    ''' returns True.
    ''' </summary>
    Public Function ADO_COPY_T041_L000_L001(ByVal L000 As Integer, oldL001 As Integer, newL001 As Integer) As Boolean

        Dim sqlConnection As New OleDbConnection
        sqlConnection.ConnectionString = _strConnectionString
        Try
            Dim mySqlCommand As New OleDbCommand
            mySqlCommand.Connection = sqlConnection
            ' The SELECT must match T041's column order exactly, because the INSERT names no
            ' target columns.
            mySqlCommand.CommandText = " INSERT INTO T041 " &
" SELECT " & L000 & " AS L000 ," & newL001 & " AS L001 , " &
" T041.B000, T041.L002, T041.I000, T041.L004, T041.A001, T041.A002, T041.A003, T041.A011, T041.A012, T041.A013, T041.M010, T041.E010, T041.M900  FROM T041 WHERE L000=" & L000 & " AND L001=" & oldL001
            sqlConnection.Open()
            mySqlCommand.ExecuteNonQuery()
            sqlConnection.Close()
            Return True
        Catch ex As Exception
            sqlConnection.Dispose()
            Throw New System.ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Copies T042 rows from (L000, oldL001) to (L000, newL001), reusing every non-key column as
    ''' is.
    ''' </summary>
    Public Function ADO_COPY_T042_L000_L001(ByVal L000 As Integer, oldL001 As Integer, newL001 As Integer) As Boolean

        Dim sqlConnection As New OleDbConnection
        sqlConnection.ConnectionString = _strConnectionString
        Try
            Dim mySqlCommand As New OleDbCommand
            mySqlCommand.Connection = sqlConnection
            ' The column order must follow T042's definition, with the two key constants first.
            mySqlCommand.CommandText = " INSERT INTO T042 " &
" SELECT " & L000 & " AS L000 ," & newL001 & " AS L001 , " &
" T042.B000, T042.L002, T042.I000, T042.A001, T042.A010, T042.A011, T042.A012, T042.A013, T042.C010, T042.I010, T042.M010, T042.M011, T042.M900  FROM T042 WHERE L000=" & L000 & " AND L001=" & oldL001
            sqlConnection.Open()
            mySqlCommand.ExecuteNonQuery()
            sqlConnection.Close()
            Return True
        Catch ex As Exception
            sqlConnection.Dispose()
            Throw New System.ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Copies T043 rows from (L000, oldL001) to (L000, newL001). L002, L003, L010 and L011 are
    ''' carried over unchanged, so the copies still hold the same values in those columns as the
    ''' source rows.
    ''' </summary>
    Public Function ADO_COPY_T043_L000_L001(ByVal L000 As Integer, oldL001 As Integer, newL001 As Integer) As Boolean

        Dim sqlConnection As New OleDbConnection
        sqlConnection.ConnectionString = _strConnectionString
        Try
            Dim mySqlCommand As New OleDbCommand
            mySqlCommand.Connection = sqlConnection
            ' Positional mapping again, so the eight listed source columns plus the two constants
            ' must line up with T043's columns.
            mySqlCommand.CommandText = " INSERT INTO T043 " &
" SELECT " & L000 & " AS L000 ," & newL001 & " AS L001 , " &
" T043.B000, T043.L002, T043.I000, T043.L010, T043.L003, T043.L011, T043.M010, T043.M900  FROM T043 WHERE L000=" & L000 & " AND L001=" & oldL001
            sqlConnection.Open()
            mySqlCommand.ExecuteNonQuery()
            sqlConnection.Close()
            Return True
        Catch ex As Exception
            sqlConnection.Dispose()
            Throw New System.ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Copies T000 rows from (L000, oldL001) to (L000, newL001). L002 through L008 and the other
    ''' columns are copied, so only L001 tells the new rows apart from the old ones.
    ''' </summary>
    Public Function ADO_COPY_T000_L000_L001(ByVal L000 As Integer, oldL001 As Integer, newL001 As Integer) As Boolean

        Dim sqlConnection As New OleDbConnection
        sqlConnection.ConnectionString = _strConnectionString
        Try
            Dim mySqlCommand As New OleDbCommand
            mySqlCommand.Connection = sqlConnection
            ' The list must stay in T000's column order, with L000 and L001 as the first two
            ' selected values.
            mySqlCommand.CommandText = " INSERT INTO T000 " &
" SELECT " & L000 & " AS L000 ," & newL001 & " AS L001 , " &
" T000.B000, T000.L002, T000.L004, T000.L003, T000.L005, T000.L006, T000.L007, T000.L008, T000.I000, T000.I001, T000.I006, T000.I010, T000.I011, T000.L010, T000.M900  FROM T000 WHERE L000=" & L000 & " AND L001=" & oldL001
            sqlConnection.Open()
            mySqlCommand.ExecuteNonQuery()
            sqlConnection.Close()
            Return True
        Catch ex As Exception
            sqlConnection.Dispose()
            Throw New System.ApplicationException(ex.Message)
        End Try

    End Function
#End Region

#Region "Delete"

    ''' <summary>
    ''' Each delete wrapper only fixes the table name and hands L000 and the single L001 value
    ''' unchanged to the inherited ADO_DELETE_L000_L001, so the SQL and return value come from that
    ''' helper.
    ''' </summary>
    Public Function ADO_DELETE_T031_L000_L001(ByVal L000 As Integer, ByVal newL001 As Integer) As Boolean
        Return ADO_DELETE_L000_L001("T031", L000, newL001)
    End Function

    Public Function ADO_DELETE_T040_L000_L001(ByVal L000 As Integer, ByVal newL001 As Integer) As Boolean
        Return ADO_DELETE_L000_L001("T040", L000, newL001)
    End Function

    Public Function ADO_DELETE_T041_L000_L001(ByVal L000 As Integer, ByVal newL001 As Integer) As Boolean
        Return ADO_DELETE_L000_L001("T041", L000, newL001)
    End Function

    Public Function ADO_DELETE_T042_L000_L001(ByVal L000 As Integer, ByVal newL001 As Integer) As Boolean
        Return ADO_DELETE_L000_L001("T042", L000, newL001)
    End Function

    Public Function ADO_DELETE_T043_L000_L001(ByVal L000 As Integer, ByVal newL001 As Integer) As Boolean
        Return ADO_DELETE_L000_L001("T043", L000, newL001)
    End Function

    Public Function ADO_DELETE_T000_L000_L001(ByVal L000 As Integer, ByVal newL001 As Integer) As Boolean
        Return ADO_DELETE_L000_L001("T000", L000, newL001)
    End Function

#End Region

#Region "Delete_IN"

    ''' <summary>
    ''' These wrappers fix the table name and forward L000 with a list of L001 values to the
    ''' inherited ADO_DELETE_L000_L001_IN. How an empty or duplicate-filled list is handled is
    ''' decided there.
    ''' </summary>
    Public Function ADO_DELETE_T031_L000_L001_IN(ByVal L000 As Integer, lstL001 As List(Of Integer)) As Boolean
        Return ADO_DELETE_L000_L001_IN("T031", L000, lstL001)
    End Function

    Public Function ADO_DELETE_T040_L000_L001_IN(ByVal L000 As Integer, lstL001 As List(Of Integer)) As Boolean
        Return ADO_DELETE_L000_L001_IN("T040", L000, lstL001)
    End Function

    Public Function ADO_DELETE_T041_L000_L001_IN(ByVal L000 As Integer, lstL001 As List(Of Integer)) As Boolean
        Return ADO_DELETE_L000_L001_IN("T041", L000, lstL001)
    End Function

    Public Function ADO_DELETE_T042_L000_L001_IN(ByVal L000 As Integer, lstL001 As List(Of Integer)) As Boolean
        Return ADO_DELETE_L000_L001_IN("T042", L000, lstL001)
    End Function

    Public Function ADO_DELETE_T043_L000_L001_IN(ByVal L000 As Integer, lstL001 As List(Of Integer)) As Boolean
        Return ADO_DELETE_L000_L001_IN("T043", L000, lstL001)
    End Function

    Public Function ADO_DELETE_T000_L000_L001_IN(ByVal L000 As Integer, lstL001 As List(Of Integer)) As Boolean
        Return ADO_DELETE_L000_L001_IN("T000", L000, lstL001)
    End Function

#End Region

#Region "Count"

    ''' <summary>
    ''' Returns the total row count of T000, counted with no L000 or L001 filter. The scalar is
    ''' converted with CInt and then widened to Long on return, so a count above Integer.MaxValue
    ''' fails in CInt with an overflow.
    ''' </summary>
    Public Function ADO_Count_T000() As Long
        Try
            Dim sqlConnection As New OleDbConnection
            sqlConnection.ConnectionString = _strConnectionString
            Try
                Dim mySqlCommand As New OleDbCommand
                mySqlCommand.Connection = sqlConnection
                mySqlCommand.CommandText = " SELECT count(*) FROM T000"
                sqlConnection.Open()
                ' ExecuteScalar yields the single count(*) value. CInt turns it into an Integer
                ' whatever numeric type the provider returns.
                Dim cnt As Integer = CInt(mySqlCommand.ExecuteScalar)
                sqlConnection.Close()

                Return cnt
            Catch ex As Exception
                ' The inner handler disposes the connection and wraps the message. The outer
                ' handler wraps it once more, so callers receive an ApplicationException with the
                ' same message text either way.
                sqlConnection.Dispose()
                Throw New System.ApplicationException(ex.Message)
            End Try
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Unfiltered row count of T040, using the same open, scalar, close and rewrap pattern as
    ''' ADO_Count_T000.
    ''' </summary>
    Public Function ADO_Count_T040() As Long
        Try
            Dim sqlConnection As New OleDbConnection
            sqlConnection.ConnectionString = _strConnectionString
            Try
                Dim mySqlCommand As New OleDbCommand
                mySqlCommand.Connection = sqlConnection
                mySqlCommand.CommandText = " SELECT count(*) FROM T040"
                sqlConnection.Open()
                Dim cnt As Integer = CInt(mySqlCommand.ExecuteScalar)
                sqlConnection.Close()

                Return cnt
            Catch ex As Exception
                sqlConnection.Dispose()
                Throw New System.ApplicationException(ex.Message)
            End Try
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Unfiltered row count of T042. The CInt limit and the double wrapping of errors apply here
    ''' too.
    ''' </summary>
    Public Function ADO_Count_T042() As Long
        Try
            Dim sqlConnection As New OleDbConnection
            sqlConnection.ConnectionString = _strConnectionString
            Try
                Dim mySqlCommand As New OleDbCommand
                mySqlCommand.Connection = sqlConnection
                mySqlCommand.CommandText = " SELECT count(*) FROM T042"
                sqlConnection.Open()
                Dim cnt As Integer = CInt(mySqlCommand.ExecuteScalar)
                sqlConnection.Close()

                Return cnt
            Catch ex As Exception
                sqlConnection.Dispose()
                Throw New System.ApplicationException(ex.Message)
            End Try
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Unfiltered row count of T043, computed the same way as the other count methods.
    ''' </summary>
    Public Function ADO_Count_T043() As Long
        Try
            Dim sqlConnection As New OleDbConnection
            sqlConnection.ConnectionString = _strConnectionString
            Try
                Dim mySqlCommand As New OleDbCommand
                mySqlCommand.Connection = sqlConnection
                mySqlCommand.CommandText = " SELECT count(*) FROM T043"
                sqlConnection.Open()
                Dim cnt As Integer = CInt(mySqlCommand.ExecuteScalar)
                sqlConnection.Close()

                Return cnt
            Catch ex As Exception
                sqlConnection.Dispose()
                Throw New System.ApplicationException(ex.Message)
            End Try
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

#End Region

#Region "Fill"

    ''' <summary>
    ''' Loads all eleven tables for one L000 in the listed order, from T000 through T043, using the
    ''' two-argument overloads. Those overloads never set ClearBeforeFill, so each adapter's own
    ''' default decides whether existing rows are cleared. The first failure stops the sequence,
    ''' which leaves the tables before it loaded and the ones after it as they were, and the error
    ''' is rethrown with its message.
    ''' </summary>
    Public Function Fill(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo, ByVal L000 As Integer) As Boolean
        Try
            T000_FillBy_L000(ds_Sekkeisyo, L000)
            T010_FillBy_L000(ds_Sekkeisyo, L000)
            T014_FillBy_L000(ds_Sekkeisyo, L000)
            T020_FillBy_L000(ds_Sekkeisyo, L000)
            T024_FillBy_L000(ds_Sekkeisyo, L000)
            T030_FillBy_L000(ds_Sekkeisyo, L000)
            T031_FillBy_L000(ds_Sekkeisyo, L000)
            T040_FillBy_L000(ds_Sekkeisyo, L000)
            T041_FillBy_L000(ds_Sekkeisyo, L000)
            T042_FillBy_L000(ds_Sekkeisyo, L000)
            T043_FillBy_L000(ds_Sekkeisyo, L000)
            Return True
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' With clearBeforeFill set to False, rows for several L000 values can be gathered in one
    ''' table. For example, calling with L000=1 and then L000=2 leaves both sets in
    ''' ds_Sekkeisyo.T000, while True replaces the first set with the second.
    ''' </summary>
    Public Function T000_FillBy_L000(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo, L000 As Integer, clearBeforeFill As Boolean) As Boolean
        Try
            ' A new adapter is created on every call. Its connection string is replaced with the
            ' stored one, so whatever string the generated adapter was built with is not used.
            Dim TA As New DataSet_SekkeisyoTableAdapters.T000TableAdapter
            TA.Connection.ConnectionString = _strConnectionString
            TA.ClearBeforeFill = clearBeforeFill
            TA.FillBy_L000(ds_Sekkeisyo.T000, L000)
            Return True
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fills T000 for one L000, leaving ClearBeforeFill at the adapter's default.
    ''' </summary>
    Public Function T000_FillBy_L000(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo, L000 As Integer) As Boolean
        Try
            Dim TA As New DataSet_SekkeisyoTableAdapters.T000TableAdapter
            TA.Connection.ConnectionString = _strConnectionString
            TA.FillBy_L000(ds_Sekkeisyo.T000, L000)
            Return True
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fills T010 rows for one L000 into the DataSet. Fill calls this with the adapter's default
    ''' clearing behaviour.
    ''' </summary>
    Public Function T010_FillBy_L000(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo, L000 As Integer) As Boolean
        Try
            Dim TA As New DataSet_SekkeisyoTableAdapters.T010TableAdapter
            TA.Connection.ConnectionString = _strConnectionString
            TA.FillBy_L000(ds_Sekkeisyo.T010, L000)
            Return True
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads T014 for the given L000 through a fresh adapter bound to the stored connection string.
    ''' </summary>
    Public Function T014_FillBy_L000(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo, L000 As Integer) As Boolean
        Try
            Dim TA As New DataSet_SekkeisyoTableAdapters.T014TableAdapter
            TA.Connection.ConnectionString = _strConnectionString
            TA.FillBy_L000(ds_Sekkeisyo.T014, L000)
            Return True
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads T020 for the given L000. Errors surface as ApplicationException like the other fill
    ''' methods.
    ''' </summary>
    Public Function T020_FillBy_L000(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo, L000 As Integer) As Boolean
        Try
            Dim TA As New DataSet_SekkeisyoTableAdapters.T020TableAdapter
            TA.Connection.ConnectionString = _strConnectionString
            TA.FillBy_L000(ds_Sekkeisyo.T020, L000)
            Return True
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads T024 for the given L000 with the adapter's default clearing behaviour.
    ''' </summary>
    Public Function T024_FillBy_L000(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo, L000 As Integer) As Boolean
        Try
            Dim TA As New DataSet_SekkeisyoTableAdapters.T024TableAdapter
            TA.Connection.ConnectionString = _strConnectionString
            TA.FillBy_L000(ds_Sekkeisyo.T024, L000)
            Return True
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Unlike the other loaders, this one calls the adapter's plain Fill, so all T030 rows are
    ''' loaded regardless of L000.
    ''' </summary>
    Public Function T030_FillBy(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo) As Boolean
        Try
            Dim TA As New DataSet_SekkeisyoTableAdapters.T030TableAdapter
            TA.Connection.ConnectionString = _strConnectionString
            TA.Fill(ds_Sekkeisyo.T030)
            Return True
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads only the T030 rows for one L000. Fill uses this overload rather than the unfiltered
    ''' T030_FillBy.
    ''' </summary>
    Public Function T030_FillBy_L000(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo, L000 As Integer) As Boolean
        Try
            Dim TA As New DataSet_SekkeisyoTableAdapters.T030TableAdapter
            TA.Connection.ConnectionString = _strConnectionString
            TA.FillBy_L000(ds_Sekkeisyo.T030, L000)
            Return True
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads T031 for one L000. The result covers every L001 under that L000, including any made by
    ''' ADO_COPY_T031_L000_L001.
    ''' </summary>
    Public Function T031_FillBy_L000(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo, L000 As Integer) As Boolean
        Try
            Dim TA As New DataSet_SekkeisyoTableAdapters.T031TableAdapter
            TA.Connection.ConnectionString = _strConnectionString
            TA.FillBy_L000(ds_Sekkeisyo.T031, L000)
            Return True
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same as the two-argument T040 loader, but lets the caller keep existing rows by passing
    ''' False, so results for several L000 values can be combined.
    ''' </summary>
    Public Function T040_FillBy_L000(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo, L000 As Integer, clearBeforeFill As Boolean) As Boolean
        Try
            Dim TA As New DataSet_SekkeisyoTableAdapters.T040TableAdapter
            TA.Connection.ConnectionString = _strConnectionString
            TA.ClearBeforeFill = clearBeforeFill
            TA.FillBy_L000(ds_Sekkeisyo.T040, L000)
            Return True
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads T040 for one L000 with the adapter's default clearing behaviour, as used by Fill.
    ''' </summary>
    Public Function T040_FillBy_L000(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo, L000 As Integer) As Boolean
        Try
            Dim TA As New DataSet_SekkeisyoTableAdapters.T040TableAdapter
            TA.Connection.ConnectionString = _strConnectionString
            TA.FillBy_L000(ds_Sekkeisyo.T040, L000)
            Return True
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Narrows the T040 load to a single (L000, L001, L002) combination through the adapter's
    ''' FillBy_L000_L001_L002 query.
    ''' </summary>
    Public Function T040_FillBy_L000_L001_L002(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo, L000 As Integer, L001 As Integer, L002 As Integer) As Boolean
        Try
            Dim TA As New DataSet_SekkeisyoTableAdapters.T040TableAdapter
            TA.Connection.ConnectionString = _strConnectionString
            TA.FillBy_L000_L001_L002(ds_Sekkeisyo.T040, L000, L001, L002)
            Return True
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads T041 for one L000 with the default clearing behaviour.
    ''' </summary>
    Public Function T041_FillBy_L000(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo, L000 As Integer) As Boolean
        Try
            Dim TA As New DataSet_SekkeisyoTableAdapters.T041TableAdapter
            TA.Connection.ConnectionString = _strConnectionString
            TA.FillBy_L000(ds_Sekkeisyo.T041, L000)
            Return True
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' ClearBeforeFill set to False adds the T041 rows for this L000 to whatever the table already
    ''' holds.
    ''' </summary>
    Public Function T041_FillBy_L000(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo, L000 As Integer, ClearBeforeFill As Boolean) As Boolean
        Try
            Dim TA As New DataSet_SekkeisyoTableAdapters.T041TableAdapter
            TA.Connection.ConnectionString = _strConnectionString
            TA.ClearBeforeFill = ClearBeforeFill
            TA.FillBy_L000(ds_Sekkeisyo.T041, L000)
            Return True
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads only the T041 rows for one (L000, L001) pair.
    ''' </summary>
    Public Function T041_FillBy_L000_L001(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo, L000 As Integer, L001 As Integer) As Boolean
        Try
            Dim TA As New DataSet_SekkeisyoTableAdapters.T041TableAdapter
            TA.Connection.ConnectionString = _strConnectionString
            TA.FillBy_L000_L001(ds_Sekkeisyo.T041, L000, L001)
            Return True
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Filters T041 by L002, I000 and A001 through the adapter's LIKE query, passing A001
    ''' unchanged, so any wildcard characters must be supplied by the caller. ClearBeforeFill
    ''' defaults to True, so the table's previous contents are replaced unless False is passed.
    ''' </summary>
    Public Function T041_FillBy_L002_I000_A001_LIKE(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo, L002 As Integer, I000 As Short, A001 As String, Optional ByVal ClearBeforeFill As Boolean = True) As Boolean
        Try
            Dim TA As New DataSet_SekkeisyoTableAdapters.T041TableAdapter
            TA.Connection.ConnectionString = _strConnectionString
            TA.ClearBeforeFill = ClearBeforeFill
            TA.FillBy_L002_I000_A001_LIKE(ds_Sekkeisyo.T041, L002, I000, A001)
            Return True
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

#End Region

End Class
