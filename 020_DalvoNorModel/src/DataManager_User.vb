' Loads rows from the database into the tables of a DataSet_User and writes changed rows back,
' with one typed table adapter per call. Every public method follows the same path: build a fresh
' adapter for the target table, point its connection at the connection string stored by the
' constructor, optionally set ClearBeforeFill, run one Fill, FillBy or Update against the matching
' table of the caller's DataSet_User, and return True. The caller owns the DataSet and passes it
' in on each call. Several calls can therefore populate different tables of one DataSet, or append
' to one table when ClearBeforeFill is False. Errors surface only as exceptions, most of them
' rewrapped as ApplicationException carrying the original message.
Imports System.Collections.Generic
Imports DalvoNor.Model.DataSet_UserTableAdapters
Imports Microsoft.VisualBasic.CompilerServices
Imports FenleTra

Partial Public Class DataManager_User
    Inherits DataManager_Base

    ''' <summary>
    ''' String-to-string lookup. As declared it is Nothing until assigned, so any code that reads it
    ''' has to create it or check for Nothing first.
    ''' </summary>
    Private _dicConvertFieldnameT130ToT230 As Dictionary(Of String, String)
    ''' <summary>
    ''' Same shape as the field above but kept as a separate map; it too starts as Nothing.
    ''' </summary>
    Private _dicConvertFieldnameT131ToT231 As Dictionary(Of String, String)

    ''' <summary>
    ''' Stores the connection string in the inherited _strConnectionString field, which every
    ''' adapter created below copies onto its own connection. Nothing is validated here, so a bad
    ''' string only fails at the first Fill or Update.
    ''' </summary>
    Public Sub New(strConnectionString As String)

        Me._strConnectionString = strConnectionString
    End Sub

    ''' <summary>
    ''' Loads the T230 and T231 tables in that order with their unfiltered Fill queries. If
    ''' T230_Fill throws, T231 is never loaded. If T231_Fill throws, T230 stays filled, so the
    ''' DataSet can be left half loaded.
    ''' </summary>
    Public Function Fill(ds_User As DataSet_User) As Boolean


        Try
            T230_Fill(ds_User)
            T231_Fill(ds_User)

            ' The Boolean result carries no information: every path in this class either returns
            ' True or throws, never returns False.
            Return True

        Catch ex As Exception
            ' The inner calls already throw ApplicationException, so a failure here is wrapped a
            ' second time. The message text stays the same, but the exception type and stack of
            ' the original database error are not carried along.
            Throw New ApplicationException(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Fills T222 through the adapter query that takes L000 plus the two dates D000 and D001, in
    ''' that order. ClearBeforeFill is not set, so the adapter keeps its default.
    ''' </summary>
    Public Function T222_Fill_L000_AND_UNDER_D000_AND_ORVER_D001(ds_User As DataSet_User, L000 As Integer, D000 As Date, D001 As Date) As Boolean


        Try
            Dim daT222 As New T222TableAdapter
            ' Each call builds its own adapter, so its connection must be given the stored string
            ' before use. The adapter opens that connection itself around the Fill when it finds
            ' it closed, and closes it again afterwards.
            daT222.Connection.ConnectionString = Me._strConnectionString

            daT222.FillBy_L000_AND_UNDER_D000_AND_OVER_D001(ds_User.T222, L000, D000, D001)

            Return True

        Catch ex As Exception
            ' Only the message is kept. The new ApplicationException has no inner exception, so
            ' callers lose the original exception type and its provider-specific details.
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Same pattern as the T222 method above, but for table T221, with the same L000, D000, D001
    ''' argument order.
    ''' </summary>
    Public Function T221_Fill_L000_AND_UNDER_D000_AND_OVER_D001(ds_User As DataSet_User, L000 As Integer, D000 As Date, D001 As Date) As Boolean


        Try
            Dim da As New T221TableAdapter
            da.Connection.ConnectionString = Me._strConnectionString

            da.FillBy_L000_AND_UNDER_D000_AND_OVER_D001(ds_User.T221, L000, D000, D001)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Fills T214 by the L000 and A000 filter. With ClearBeforeFill True (the default here), the
    ''' T214 table is emptied first, so only the rows of this query remain. With False, new rows are
    ''' added to what is already loaded; where the table defines a primary key, rows with a matching
    ''' key are refreshed rather than duplicated.
    ''' </summary>
    Public Function T214_FillBy_L000_A000(ds_User As DataSet_User, L000 As Integer, A000 As String, Optional ClearBeforeFill As Boolean = True) As Boolean


        Try
            Dim daT214 As New T214TableAdapter
            daT214.Connection.ConnectionString = Me._strConnectionString
            ' Must be set before the FillBy call, because the adapter checks it when the query
            ' runs.
            daT214.ClearBeforeFill = ClearBeforeFill

            daT214.FillBy_L000_A000(ds_User.T214, L000, A000)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Variant of the previous method that calls the adapter's _LIKE query. A000 is handed over
    ''' unchanged, so this method adds no wildcard characters of its own.
    ''' </summary>
    Public Function T214_FillBy_L000_A000_LIKE(ds_User As DataSet_User, L000 As Integer, A000 As String, Optional ClearBeforeFill As Boolean = True) As Boolean


        Try
            Dim daT214 As New T214TableAdapter
            daT214.Connection.ConnectionString = Me._strConnectionString
            daT214.ClearBeforeFill = ClearBeforeFill

            daT214.FillBy_L000_A000_LIKE(ds_User.T214, L000, A000)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Fills T214 by L000 and A004 instead of A000, with the same clear-or-append behaviour
    ''' controlled by ClearBeforeFill.
    ''' </summary>
    Public Function T214_FillBy_L000_A004(ds_User As DataSet_User, L000 As Integer, A004 As String, Optional ClearBeforeFill As Boolean = True) As Boolean


        Try
            Dim daT214 As New T214TableAdapter
            daT214.Connection.ConnectionString = Me._strConnectionString
            daT214.ClearBeforeFill = ClearBeforeFill

            daT214.FillBy_L000_A004(ds_User.T214, L000, A004)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Takes four filter values and passes them to the adapter in the same order as declared: L000,
    ''' D000, D001, A004.
    ''' </summary>
    Public Function T214_FillBy_L000_D000_OVER_D001_UNDER_A004(ds_User As DataSet_User, L000 As Integer, D000 As Date, D001 As Date, A004 As String, Optional ClearBeforeFill As Boolean = True) As Boolean


        Try
            Dim daT214 As New T214TableAdapter
            daT214.Connection.ConnectionString = Me._strConnectionString
            daT214.ClearBeforeFill = ClearBeforeFill

            daT214.FillBy_L000_D000_OVER_D001_UNDER_A004(ds_User.T214, L000, D000, D001, A004)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Exact L000/A000 filter for T224, with the optional append mode.
    ''' </summary>
    Public Function T224_FillBy_L000_A000(ds_User As DataSet_User, L000 As Integer, A000 As String, Optional ClearBeforeFill As Boolean = True) As Boolean


        Try
            Dim daT224 As New T224TableAdapter
            daT224.Connection.ConnectionString = Me._strConnectionString
            daT224.ClearBeforeFill = ClearBeforeFill

            daT224.FillBy_L000_A000(ds_User.T224, L000, A000)

            Return True

        Catch ex As Exception
            ' Unlike most methods here, the exception is rethrown as is, keeping its original type
            ' and stack trace. A caller that catches only ApplicationException will not catch
            ' failures from this method.
            Throw
        End Try

    End Function


    ''' <summary>
    ''' LIKE variant for T224. Unlike the exact-match method above, failures here are rewrapped as
    ''' ApplicationException.
    ''' </summary>
    Public Function T224_FillBy_L000_A000_LIKE(ds_User As DataSet_User, L000 As Integer, A000 As String, Optional ClearBeforeFill As Boolean = True) As Boolean


        Try
            Dim daT224 As New T224TableAdapter
            daT224.Connection.ConnectionString = Me._strConnectionString
            daT224.ClearBeforeFill = ClearBeforeFill

            daT224.FillBy_L000_A000_LIKE(ds_User.T224, L000, A000)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Fills T224 by L000 and A004, clearing T224 first unless ClearBeforeFill is False.
    ''' </summary>
    Public Function T224_FillBy_L000_A004(ds_User As DataSet_User, L000 As Integer, A004 As String, Optional ClearBeforeFill As Boolean = True) As Boolean


        Try
            Dim daT224 As New T224TableAdapter
            daT224.Connection.ConnectionString = Me._strConnectionString
            daT224.ClearBeforeFill = ClearBeforeFill

            daT224.FillBy_L000_A004(ds_User.T224, L000, A004)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Date-range and A004 filter for T224; arguments reach the adapter in declared order.
    ''' </summary>
    Public Function T224_FillBy_L000_D000_OVER_D001_UNDER_A004(ds_User As DataSet_User, L000 As Integer, D000 As Date, D001 As Date, A004 As String, Optional ClearBeforeFill As Boolean = True) As Boolean


        Try
            Dim daT224 As New T224TableAdapter
            daT224.Connection.ConnectionString = Me._strConnectionString
            daT224.ClearBeforeFill = ClearBeforeFill

            daT224.FillBy_L000_D000_OVER_D001_UNDER_A004(ds_User.T224, L000, D000, D001, A004)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Exact L000/A000 filter for T227, with the optional append mode.
    ''' </summary>
    Public Function T227_FillBy_L000_A000(ds_User As DataSet_User, L000 As Integer, A000 As String, Optional ClearBeforeFill As Boolean = True) As Boolean


        Try
            Dim daT227 As New T227TableAdapter
            daT227.Connection.ConnectionString = Me._strConnectionString
            daT227.ClearBeforeFill = ClearBeforeFill

            daT227.FillBy_L000_A000(ds_User.T227, L000, A000)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Fills T227 by L000 and A004.
    ''' </summary>
    Public Function T227_FillBy_L000_A004(ds_User As DataSet_User, L000 As Integer, A004 As String, Optional ClearBeforeFill As Boolean = True) As Boolean


        Try
            Dim daT227 As New T227TableAdapter
            daT227.Connection.ConnectionString = Me._strConnectionString
            daT227.ClearBeforeFill = ClearBeforeFill

            daT227.FillBy_L000_A004(ds_User.T227, L000, A004)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Loads T228 with the adapter's unfiltered Fill query. Example: calling it after
    ''' T228_FillBy_L000_A000 with ClearBeforeFill False keeps the filtered rows and adds all the
    ''' others, while the default True replaces them.
    ''' </summary>
    Public Function T228_Fill(ds_User As DataSet_User, Optional ClearBeforeFill As Boolean = True) As Boolean


        Try
            Dim daT228 As New T228TableAdapter
            daT228.Connection.ConnectionString = Me._strConnectionString
            daT228.ClearBeforeFill = ClearBeforeFill

            daT228.Fill(ds_User.T228)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Filtered T228 load by L000 and A000.
    ''' </summary>
    Public Function T228_FillBy_L000_A000(ds_User As DataSet_User, L000 As Integer, A000 As String, Optional ClearBeforeFill As Boolean = True) As Boolean


        Try
            Dim daT228 As New T228TableAdapter
            daT228.Connection.ConnectionString = Me._strConnectionString
            daT228.ClearBeforeFill = ClearBeforeFill

            daT228.FillBy_L000_A000(ds_User.T228, L000, A000)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Unfiltered load of T230, used by Fill above. It exposes no ClearBeforeFill option, so
    ''' repeated calls follow the adapter's default behaviour.
    ''' </summary>
    Public Function T230_Fill(ds_User As DataSet_User) As Boolean


        Try
            Dim daT230 As New T230TableAdapter
            daT230.Connection.ConnectionString = Me._strConnectionString

            daT230.Fill(ds_User.T230)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Unfiltered load of T231, the second step of Fill. It has the same fixed clear behaviour as
    ''' T230_Fill.
    ''' </summary>
    Public Function T231_Fill(ds_User As DataSet_User) As Boolean


        Try
            Dim daT231 As New T231TableAdapter
            daT231.Connection.ConnectionString = Me._strConnectionString

            daT231.Fill(ds_User.T231)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Exact L000/A000 filter for T244.
    ''' </summary>
    Public Function T244_FillBy_L000_A000(ds_User As DataSet_User, L000 As Integer, A000 As String, Optional ClearBeforeFill As Boolean = True) As Boolean


        Try
            Dim daT244 As New T244TableAdapter
            daT244.Connection.ConnectionString = Me._strConnectionString
            daT244.ClearBeforeFill = ClearBeforeFill

            daT244.FillBy_L000_A000(ds_User.T244, L000, A000)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' LIKE variant for T244; A000 is passed through as given.
    ''' </summary>
    Public Function T244_FillBy_L000_A000_LIKE(ds_User As DataSet_User, L000 As Integer, A000 As String, Optional ClearBeforeFill As Boolean = True) As Boolean


        Try
            Dim daT244 As New T244TableAdapter
            daT244.Connection.ConnectionString = Me._strConnectionString
            daT244.ClearBeforeFill = ClearBeforeFill

            daT244.FillBy_L000_A000_LIKE(ds_User.T244, L000, A000)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Date-range and A004 filter for T244, with arguments in declared order and the optional
    ''' append mode.
    ''' </summary>
    Public Function T244_FillBy_L000_D000_OVER_D001_UNDER_A004(ds_User As DataSet_User, L000 As Integer, D000 As Date, D001 As Date, A004 As String, Optional ClearBeforeFill As Boolean = True) As Boolean


        Try
            Dim daT244 As New T244TableAdapter
            daT244.Connection.ConnectionString = Me._strConnectionString
            daT244.ClearBeforeFill = ClearBeforeFill

            daT244.FillBy_L000_D000_OVER_D001_UNDER_A004(ds_User.T244, L000, D000, D001, A004)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Unfiltered load of T246.
    ''' </summary>
    Public Function T246_Fill(ds_User As DataSet_User) As Boolean


        Try
            Dim daT246 As New T246TableAdapter
            daT246.Connection.ConnectionString = Me._strConnectionString

            daT246.Fill(ds_User.T246)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Fills T246 with the adapter's FillBy_L000 query, filtering on L000 alone.
    ''' </summary>
    Public Function T246_Fill_L000(ds_User As DataSet_User, L000 As Integer) As Boolean


        Try
            Dim daT246 As New T246TableAdapter
            daT246.Connection.ConnectionString = Me._strConnectionString

            daT246.FillBy_L000(ds_User.T246, L000)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Passes L000, L004, D000 and D001 in declared order. Both L000 and L004 are Integer, so
    ''' swapping them at a call site compiles but filters on the wrong values.
    ''' </summary>
    Public Function T246_Fill_L000_L004_AND_UNDER_D000_AND_ORVER_D001(ds_User As DataSet_User, L000 As Integer, L004 As Integer, D000 As Date, D001 As Date) As Boolean


        Try
            Dim daT246 As New T246TableAdapter
            daT246.Connection.ConnectionString = Me._strConnectionString

            daT246.FillBy_L000_L004_AND_UNDER_D000_AND_ORVER_D001(ds_User.T246, L000, L004, D000, D001)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Exact L000/A000 filter for T250.
    ''' </summary>
    Public Function T250_FillBy_L000_A000(ds_User As DataSet_User, L000 As Integer, A000 As String, Optional ClearBeforeFill As Boolean = True) As Boolean


        Try
            Dim daT250 As New T250TableAdapter
            daT250.Connection.ConnectionString = Me._strConnectionString
            daT250.ClearBeforeFill = ClearBeforeFill

            daT250.FillBy_L000_A000(ds_User.T250, L000, A000)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Sends the pending changes of T250 (added, modified and deleted rows) to the database through
    ''' the adapter's commands. A successful update accepts the changes of the rows it wrote, so
    ''' calling it twice with no edits in between sends nothing the second time.
    ''' </summary>
    Public Function T250_Update(ds_User As DataSet_User) As Boolean


        Try
            Dim daT250 As New T250TableAdapter
            daT250.Connection.ConnectionString = Me._strConnectionString

            ' No transaction is opened here. If one row fails, rows already written before it stay
            ' in the database while the method throws.
            daT250.Update(ds_User.T250)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Matches T251_FillBy_L000_A000 below, except that the append mode cannot be chosen and the
    ''' adapter's default applies.
    ''' </summary>
    Public Function T251_Fill_L000_A000(ds_User As DataSet_User, L000 As Integer, A000 As String) As Boolean


        Try
            Dim daT251 As New T251TableAdapter
            daT251.Connection.ConnectionString = Me._strConnectionString

            daT251.FillBy_L000_A000(ds_User.T251, L000, A000)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Fills T251 by L000 and A000 with the optional append mode.
    ''' </summary>
    Public Function T251_FillBy_L000_A000(ds_User As DataSet_User, L000 As Integer, A000 As String, Optional ClearBeforeFill As Boolean = True) As Boolean


        Try
            Dim daT251 As New T251TableAdapter
            daT251.Connection.ConnectionString = Me._strConnectionString
            daT251.ClearBeforeFill = ClearBeforeFill

            daT251.FillBy_L000_A000(ds_User.T251, L000, A000)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Writes pending T251 row changes back; a partial failure behaves as described for
    ''' T250_Update.
    ''' </summary>
    Public Function T251_Update(ds_User As DataSet_User) As Boolean


        Try
            Dim daT251 As New T251TableAdapter
            daT251.Connection.ConnectionString = Me._strConnectionString

            daT251.Update(ds_User.T251)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Five filter values go to the adapter in declared order. I000 and I001 are Short, so a value
    ''' outside the range -32768 to 32767 cannot reach the query.
    ''' </summary>
    Public Function T251_FillBy_L000_A000_L003_I000_I001(ds_User As DataSet_User, L000 As Integer, A000 As String, L003 As Integer, I000 As Short, I001 As Short) As Boolean


        Try
            Dim daT251 As New T251TableAdapter
            daT251.Connection.ConnectionString = Me._strConnectionString

            daT251.FillBy_L000_A000_L003_I000_I001(ds_User.T251, L000, A000, L003, I000, I001)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Fills T252 by L000 and A000 using the adapter's default clear behaviour.
    ''' </summary>
    Public Function T252_Fill_L000_A000(ds_User As DataSet_User, L000 As Integer, A000 As String) As Boolean


        Try
            Dim daT252 As New T252TableAdapter
            daT252.Connection.ConnectionString = Me._strConnectionString

            daT252.FillBy_L000_A000(ds_User.T252, L000, A000)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Same T252 query with the optional append mode.
    ''' </summary>
    Public Function T252_FillBy_L000_A000(ds_User As DataSet_User, L000 As Integer, A000 As String, Optional ClearBeforeFill As Boolean = True) As Boolean


        Try
            Dim daT252 As New T252TableAdapter
            daT252.Connection.ConnectionString = Me._strConnectionString
            daT252.ClearBeforeFill = ClearBeforeFill

            daT252.FillBy_L000_A000(ds_User.T252, L000, A000)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Writes pending T252 row changes back to the database.
    ''' </summary>
    Public Function T252_Update(ds_User As DataSet_User) As Boolean


        Try
            Dim daT252 As New T252TableAdapter
            daT252.Connection.ConnectionString = Me._strConnectionString

            daT252.Update(ds_User.T252)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Fills T253 by L000 and A000 using the adapter's default clear behaviour.
    ''' </summary>
    Public Function T253_Fill_L000_A000(ds_User As DataSet_User, L000 As Integer, A000 As String) As Boolean


        Try
            Dim daT253 As New T253TableAdapter
            daT253.Connection.ConnectionString = Me._strConnectionString

            daT253.FillBy_L000_A000(ds_User.T253, L000, A000)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Same T253 query with the optional append mode.
    ''' </summary>
    Public Function T253_FillBy_L000_A000(ds_User As DataSet_User, L000 As Integer, A000 As String, Optional ClearBeforeFill As Boolean = True) As Boolean


        Try
            Dim daT253 As New T253TableAdapter
            daT253.Connection.ConnectionString = Me._strConnectionString
            daT253.ClearBeforeFill = ClearBeforeFill

            daT253.FillBy_L000_A000(ds_User.T253, L000, A000)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Adds the Short filter I000 to the L000/A000 query. ClearBeforeFill is left at the adapter's
    ''' default.
    ''' </summary>
    Public Function T253_FillBy_L000_A000_I000(ds_User As DataSet_User, L000 As Integer, A000 As String, I000 As Short) As Boolean


        Try
            Dim daT253 As New T253TableAdapter
            daT253.Connection.ConnectionString = Me._strConnectionString

            daT253.FillBy_L000_A000_I000(ds_User.T253, L000, A000, I000)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Writes pending T253 row changes back to the database.
    ''' </summary>
    Public Function T253_Update(ds_User As DataSet_User) As Boolean


        Try
            Dim daT253 As New T253TableAdapter
            daT253.Connection.ConnectionString = Me._strConnectionString

            daT253.Update(ds_User.T253)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Despite the Fill_ name, this takes the same optional ClearBeforeFill and runs the same query
    ''' as T254_FillBy_L000_A000 below, so the two behave identically.
    ''' </summary>
    Public Function T254_Fill_L000_A000(ds_User As DataSet_User, L000 As Integer, A000 As String, Optional ClearBeforeFill As Boolean = True) As Boolean


        Try
            Dim daT254 As New T254TableAdapter
            daT254.Connection.ConnectionString = Me._strConnectionString
            daT254.ClearBeforeFill = ClearBeforeFill

            daT254.FillBy_L000_A000(ds_User.T254, L000, A000)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    Public Function T254_FillBy_L000_A000(ds_User As DataSet_User, L000 As Integer, A000 As String, Optional ClearBeforeFill As Boolean = True) As Boolean


        Try
            Dim daT254 As New T254TableAdapter
            daT254.Connection.ConnectionString = Me._strConnectionString
            daT254.ClearBeforeFill = ClearBeforeFill

            daT254.FillBy_L000_A000(ds_User.T254, L000, A000)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Calls the adapter's FillBy_L000_A000_LIKE query for T254.
    ''' </summary>
    Public Function T254_FillBy_L000_A000_LIKE(ds_User As DataSet_User, L000 As Integer, A000 As String, Optional ClearBeforeFill As Boolean = True) As Boolean


        Try
            Dim daT254 As New T254TableAdapter
            daT254.Connection.ConnectionString = Me._strConnectionString
            daT254.ClearBeforeFill = ClearBeforeFill

            daT254.FillBy_L000_A000_LIKE(ds_User.T254, L000, A000)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Fills T254 by L000 and A004.
    ''' </summary>
    Public Function T254_FillBy_L000_A004(ds_User As DataSet_User, L000 As Integer, A004 As String, Optional ClearBeforeFill As Boolean = True) As Boolean


        Try
            Dim daT254 As New T254TableAdapter
            daT254.Connection.ConnectionString = Me._strConnectionString
            daT254.ClearBeforeFill = ClearBeforeFill

            daT254.FillBy_L000_A004(ds_User.T254, L000, A004)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Date-range and A004 filter for T254, with arguments in declared order.
    ''' </summary>
    Public Function T254_FillBy_L000_D000_OVER_D001_UNDER_A004(ds_User As DataSet_User, L000 As Integer, D000 As Date, D001 As Date, A004 As String, Optional ClearBeforeFill As Boolean = True) As Boolean


        Try
            Dim daT254 As New T254TableAdapter
            daT254.Connection.ConnectionString = Me._strConnectionString
            daT254.ClearBeforeFill = ClearBeforeFill

            daT254.FillBy_L000_D000_OVER_D001_UNDER_A004(ds_User.T254, L000, D000, D001, A004)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Unfiltered T254 load with the optional append mode.
    ''' </summary>
    Public Function T254_Fill(ds_User As DataSet_User, Optional ClearBeforeFill As Boolean = True) As Boolean


        Try
            Dim daT254 As New T254TableAdapter
            daT254.Connection.ConnectionString = Me._strConnectionString
            daT254.ClearBeforeFill = ClearBeforeFill

            daT254.Fill(ds_User.T254)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Parameters are declared as L000, A004, D000, D001 but passed to the adapter as L000, D000,
    ''' D001, A004, so callers follow this signature, not the adapter's. Example: calling with (ds,
    ''' 5, "X", d1, d2) runs the adapter query with 5, d1, d2, "X".
    ''' </summary>
    Public Function T254_Fill_L000_A004_AND_UNDER_D000_AND_ORVER_D001(ds_User As DataSet_User, L000 As Integer, A004 As String, D000 As Date, D001 As Date) As Boolean


        Try
            Dim daT254 As New T254TableAdapter
            daT254.Connection.ConnectionString = Me._strConnectionString

            daT254.FillBy_L000_A004_AND_UNDER_D000_AND_ORVER_D001(ds_User.T254, L000, D000, D001, A004)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Same reordering of A004 to the end as the method above, plus the optional ClearBeforeFill.
    ''' </summary>
    Public Function T254_FillBy_L000_A004_AND_UNDER_D000_AND_ORVER_D001(ds_User As DataSet_User, L000 As Integer, A004 As String, D000 As Date, D001 As Date, Optional ClearBeforeFill As Boolean = True) As Boolean


        Try
            Dim daT254 As New T254TableAdapter
            daT254.Connection.ConnectionString = Me._strConnectionString
            daT254.ClearBeforeFill = ClearBeforeFill

            daT254.FillBy_L000_A004_AND_UNDER_D000_AND_ORVER_D001(ds_User.T254, L000, D000, D001, A004)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Calls the adapter's FillBy_L000_LIKE_A000 query, a different adapter method from the
    ''' FillBy_L000_A000_LIKE used by T254_FillBy_L000_A000_LIKE. A000 is passed unchanged.
    ''' </summary>
    Public Function T254_FillBy_L000_LIKE_A000(dsUser As DataSet_User, L000 As Integer, A000 As String, Optional ByVal ClearBeforeFill As Boolean = True) As Boolean


        Try
            Dim daT254 As New T254TableAdapter
            daT254.Connection.ConnectionString = Me._strConnectionString
            daT254.ClearBeforeFill = ClearBeforeFill


            daT254.FillBy_L000_LIKE_A000(dsUser.T254, L000, A000)

            Return True

        Catch ex As Exception
            ' A bare Throw keeps the original exception, so failures here are not
            ' ApplicationException, unlike those of the other T254 LIKE method.
            Throw

        End Try

    End Function

    ''' <summary>
    ''' Writes pending T254 row changes back to the database without a transaction.
    ''' </summary>
    Public Function T254_Update(ds_User As DataSet_User) As Boolean

        Try

            Dim daT254 As New T254TableAdapter
            daT254.Connection.ConnectionString = Me._strConnectionString
            daT254.Update(ds_User.T254)

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' ClearBeforeFill is required here rather than optional, so each caller must choose between
    ''' replacing and appending the T256 rows.
    ''' </summary>
    Public Function T256_Fill(ds_User As DataSet_User, ClearBeforeFill As Boolean) As Boolean
        Try

            Dim daT256 As T256TableAdapter = New T256TableAdapter()
            daT256.Connection.ConnectionString = Me._strConnectionString
            daT256.ClearBeforeFill = ClearBeforeFill
            daT256.Fill(ds_User.T256)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Writes pending T256 row changes back to the database.
    ''' </summary>
    Public Function T256_Update(ds_User As DataSet_User) As Boolean

        Try
            Dim daT256 As T256TableAdapter = New T256TableAdapter()
            daT256.Connection.ConnectionString = Me._strConnectionString
            daT256.Update(ds_User.T256)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Filters T264 only by the two dates, with no L000 involved. The DataSet parameter is named ds
    ''' here, but it is the same DataSet_User type the other methods take.
    ''' </summary>
    Public Function T264_Fill_UNDER_D000_AND_ORVER_D001(ds As DataSet_User, D000 As Date, D001 As Date) As Boolean
        Try

            Dim daT264 As T264TableAdapter = New T264TableAdapter()
            daT264.Connection.ConnectionString = Me._strConnectionString
            daT264.FillBy_UNDER_D000_AND_ORVER_D001(ds.T264, D000, D001)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Unfiltered load of T264 using the adapter's default clear behaviour.
    ''' </summary>
    Public Function T264_Fill(ds_User As DataSet_User) As Boolean
        Try

            Dim daT264 As T264TableAdapter = New T264TableAdapter()
            daT264.Connection.ConnectionString = Me._strConnectionString
            daT264.Fill(ds_User.T264)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Unfiltered load of T266. Like its neighbours, it wraps any failure in ApplicationException.
    ''' </summary>
    Public Function T266_Fill(ds_User As DataSet_User) As Boolean
        Try

            Dim daT266 As T266TableAdapter = New T266TableAdapter()
            daT266.Connection.ConnectionString = Me._strConnectionString
            daT266.Fill(ds_User.T266)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

End Class
