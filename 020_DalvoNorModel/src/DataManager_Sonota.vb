''' <summary>
''' Loads tables T400, T410, T430 and T436 of a DataSet_Sonota from the database through generated
''' TableAdapters, then answers lookups against the rows already held in memory. Every adapter and
''' connection takes its connection string from _strConnectionString, which the constructor sets, so
''' fills depend on that value at call time. The Fill methods must run before the Get methods,
''' because the Get methods only query the in-memory tables with LINQ and append matches to lists
''' the caller supplies. Most methods rethrow failures as ApplicationException carrying only the
''' original message. The two region methods that read T400 through their own OleDb connection
''' return False instead.
''' </summary>
Public Class DataManager_Sonota
    Inherits DataManager_Base

    Public Sub New(strConnectionString As String)
        _strConnectionString = strConnectionString
    End Sub

#Region "Fill"

    ''' <summary>
    ''' Each adapter fills only its own table. Through the one-argument overload, T410 is cleared
    ''' before loading. T400 is loaded with the rows matching the given pattern left out.
    ''' </summary>
    Public Function Fill(ds_Sonota As DataSet_Sonota) As Boolean
        Try
            ' The pattern, with its % sign, is handed unchanged to the adapter query.
            T400_FillBy_NOT_LIKE_A000(ds_Sonota, "自動読込%")
            T410_Fill(ds_Sonota)
            T430_Fill(ds_Sonota)
            T436_Fill(ds_Sonota)
            Return True
        Catch ex As Exception
            ' Only the message is carried over, so callers see ApplicationException whatever the
            ' original exception type was.
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' A lighter load that fills only T400 and T430. T410 and T436 keep whatever rows they already
    ''' hold.
    ''' </summary>
    Public Function Fill_基本情報(ds_Sonota As DataSet_Sonota) As Boolean
        Try
            T400_FillBy_NOT_LIKE_A000(ds_Sonota, "自動読込%")
            T430_Fill(ds_Sonota)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T400_FillBy_A000(ds_Sonota As DataSet_Sonota, A000 As String) As Boolean
        Try
            Dim da As New DataSet_SonotaTableAdapters.T400TableAdapter
            ' The adapter's own connection gets the string before the query runs. The adapter then
            ' opens and closes that connection itself.
            da.Connection.ConnectionString = _strConnectionString
            da.FillBy_A000(ds_Sonota.T400, A000)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T400_FillBy_LIKE_A000(ds_Sonota As DataSet_Sonota, A000 As String) As Boolean
        Try
            Dim da As New DataSet_SonotaTableAdapters.T400TableAdapter
            da.Connection.ConnectionString = _strConnectionString
            da.FillBy_LIKE_A000(ds_Sonota.T400, A000)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T400_FillBy_NOT_LIKE_A000(ds_Sonota As DataSet_Sonota, A000 As String) As Boolean
        Try
            Dim da As New DataSet_SonotaTableAdapters.T400TableAdapter
            da.Connection.ConnectionString = _strConnectionString
            da.FillBy_NOT_LIKE_A000(ds_Sonota.T400, A000)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

#Region "T400 Fill: 接続の違い"

    ''' <summary>
    ''' Holds one T400 record as plain values. Its properties mirror the columns read by the
    ''' DataReader below.
    ''' </summary>
    Private Structure T400Structure
        Public Property B000 As Boolean
        Public Property A000 As String
        Public Property L003 As Integer
        Public Property A010 As String
        Public Property M010 As String
        Public Property M900 As String
    End Structure

    ''' <summary>
    ''' Reads every T400 row with a DataReader and turns each into a T400Structure in a local list.
    ''' ds_Sonota is not changed, and any error returns False rather than throwing.
    ''' </summary>
    Public Function T400_Fill_接続型_Structure(ds_Sonota As DataSet_Sonota) As Boolean
        '2つのTableAdapterは接続方法が異なる
        Try
            Using cn As New OleDb.OleDbConnection  'Fillは明示的にOpen
            cn.ConnectionString = _strConnectionString
            cn.Open()
            Dim cmd As New OleDb.OleDbCommand '=new Da...TableAdapterは内部Connection使うのでだめだった
            cmd.Connection = cn
            cmd.CommandText = "SELECT * FROM T400"

            'For Structure
            Dim str_lst_400 As New List(Of T400Structure)
            Using dr As OleDb.OleDbDataReader = cmd.ExecuteReader
            While dr.Read()

                Dim T400 As New T400Structure
                ' Each value passes through IsNull and is then converted implicitly to the
                ' property's type. A value that cannot be converted throws, and the method returns
                ' False.
                T400.B000 = IsNull(dr("B000"))
                T400.A000 = IsNull(dr("A000"))
                T400.L003 = IsNull(dr("L003"))
                T400.A010 = IsNull(dr("A010"))
                T400.M010 = IsNull(dr("M010"))
                T400.M900 = IsNull(dr("M900"))
                str_lst_400.Add(T400)
            End While
            End Using
            ' The Using block also disposes the connection on exit, including when an exception
            ' leaves the block early.
            cn.Close()
            Return True 'Fillは明示的にClose
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs the same read, but each record becomes a typed row appended to ds_Sonota.T400. The
    ''' table is not cleared first, so rows already present stay and the new ones follow them.
    ''' </summary>
    Public Function T400_Fill_接続型_DatasetRow(ds_Sonota As DataSet_Sonota) As Boolean
        '2つのTableAdapterは接続方法が異なる
        Try
            Using cn As New OleDb.OleDbConnection  'Fillは明示的にOpen
            cn.ConnectionString = _strConnectionString
            Dim cmd As New OleDb.OleDbCommand '=new Da...TableAdapterは内部Connection使うのでだめだった
            cn.Open()
            cmd.Connection = cn
            cmd.CommandText = "SELECT * FROM T400"

            'For Strutured
            Using dr As OleDb.OleDbDataReader = cmd.ExecuteReader
            While dr.Read()

                ' NewRow returns a plain DataRow. Assigning it to the typed T400Row relies on an
                ' implicit narrowing conversion.
                Dim t400row As DataSet_Sonota.T400Row = ds_Sonota.T400.NewRow 'DataRowの方ができない。
                t400row.B000_制御 = IsNull(dr("B000"))
                t400row.A000_名称_区分 = IsNull(dr("A000"))
                t400row.L003_行 = IsNull(dr("L003"))
                t400row.A010_リストデータ = IsNull(dr("A010"))
                t400row.M010_備考 = IsNull(dr("M010"))
                t400row.M900_M_予備1 = IsNull(dr("M900"))
                ' The row joins the table only here, with RowState Added, so a later adapter
                ' Update would treat it as an insert.
                ds_Sonota.T400.AddT400Row(t400row)

            End While
            End Using
            cn.Close()
            Return True 'Fillは明示的にClose
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Loads all T400 rows with no filter, unlike Fill, which leaves out rows matching a pattern.
    ''' </summary>
    Public Function T400_Fill(ds_Sonota As DataSet_Sonota) As Boolean
        Try
            Dim da As New DataSet_SonotaTableAdapters.T400TableAdapter
            da.Connection.ConnectionString = _strConnectionString
            da.Fill(ds_Sonota.T400)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T410_Fill(ds_Sonota As DataSet_Sonota) As Boolean
        Try
            ' Passes True, so rows already in T410 are discarded before the new ones load.
            Return T410_Fill(ds_Sonota, True)
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T410_Fill(ds_Sonota As DataSet_Sonota, ClearBeforeFill As Boolean) As Boolean
        Try
            Dim da As New DataSet_SonotaTableAdapters.T410TableAdapter
            da.Connection.ConnectionString = _strConnectionString
            ' With False, T410 keeps its existing rows and the fetched rows are added to them.
            da.ClearBeforeFill = ClearBeforeFill
            da.Fill(ds_Sonota.T410)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T430_Fill(ds_Sonota As DataSet_Sonota) As Boolean
        Try
            Dim da As New DataSet_SonotaTableAdapters.T430TableAdapter
            da.Connection.ConnectionString = _strConnectionString
            da.Fill(ds_Sonota.T430)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T436_Fill(ds_Sonota As DataSet_Sonota) As Boolean
        Try
            Dim da As New DataSet_SonotaTableAdapters.T436TableAdapter
            da.Connection.ConnectionString = _strConnectionString
            da.Fill(ds_Sonota.T436)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

#End Region

#Region "GetList.."

    ''' <summary>
    ''' Wraps each T400 row whose A000 equals the given value in a Row_T400 and appends it to
    ''' lst_T400. The list is never cleared, so the caller must pass an existing list. For example,
    ''' if two rows match, two wrappers are added and the result is True. If none match, the list is
    ''' unchanged and the result is False.
    ''' </summary>
    Public Function Get_T400_A000(ds_Sonota As DataSet_Sonota, ByRef lst_T400 As List(Of Row_T400), A000 As String) As Boolean
        Try

            If ds_Sonota.T400 Is Nothing Then Return False

            Dim q = From a In ds_Sonota.T400
                    Where a.A000_名称_区分 = A000

            ' Count runs the query once and the For Each runs it again, so matching rows are
            ' scanned twice.
            If q.Count > 0 Then

                For Each r As DataSet_Sonota.T400Row In q
                    Dim context As New Row_T400(r)
                    lst_T400.Add(context)
                Next
                Return True

            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Uses the same equality filter but appends the typed rows themselves. Edits made through the
    ''' list therefore change the dataset directly.
    ''' </summary>
    Public Function GetList_T400_A000(ds_Sonota As DataSet_Sonota, ByRef lst_T400 As List(Of DataSet_Sonota.T400Row), A000 As String) As Boolean
        Try

            If ds_Sonota.T400 Is Nothing Then Return False

            Dim q = From a In ds_Sonota.T400
                    Where a.A000_名称_区分 = A000

            If q.Count > 0 Then

                For Each r As DataSet_Sonota.T400Row In q
                    lst_T400.Add(r)
                Next
                Return True

            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function GetList_T400_Like_A000(ds_Sonota As DataSet_Sonota, ByRef lst_T400 As List(Of DataSet_Sonota.T400Row), A000 As String) As Boolean
        Try

            If ds_Sonota.T400 Is Nothing Then Return False

            ' The VB Like operator uses *, ? and # as wildcards, so a % here is compared as a
            ' literal character. For example, the pattern "A*" matches "ABC".
            Dim q = From a In ds_Sonota.T400
                    Where a.A000_名称_区分 Like A000

            If q.Count > 0 Then

                For Each r As DataSet_Sonota.T400Row In q
                    lst_T400.Add(r)
                Next
                Return True

            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function GetList_T410(ds_Sonota As DataSet_Sonota, ByRef lst_T410 As List(Of Row_T410)) As Boolean
        Dim ret As Boolean

        Return ret
    End Function

    Public Function Get_T430_A000(ds_Sonota As DataSet_Sonota, ByRef lst_T430 As List(Of DataSet_Sonota.T430Row), A000 As String) As Boolean
        Try

            If ds_Sonota.T430 Is Nothing Then Return False

            Dim q = From a In ds_Sonota.T430
                    Where a.A000_区分 = A000

            ' Matches are appended before the count check, so the list grows and the result
            ' reports whether anything was added.
            Dim t430s = From c As DataSet_Sonota.T430Row In q

            For Each t430 As DataSet_Sonota.T430Row In t430s.ToList
                lst_T430.Add(t430)
            Next
            ' This is True only when this call found at least one matching row.
            If q.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Finds the first T430 row whose L000 and I000 are equal to the arguments and whose A010 is
    ''' equal ignoring case, so "sum" matches "SUM". Because the code uses And, all three tests run
    ''' for every row. When nothing matches, T430 keeps the value the caller passed in.
    ''' </summary>
    Public Function GetRow_T430_L000_I000_A010_StringComparison(ds_Sonota As DataSet_Sonota, ByRef T430 As DataSet_Sonota.T430Row,
                                                                L000 As Integer,
                                                                I000 As Integer,
                                                                A010 As String) As Boolean
        Try

            If ds_Sonota.T430 Is Nothing Then Return False

            Dim q = From a In ds_Sonota.T430
    Where a.L000_No = L000 And a.I000_Type_Minus1 = I000 And
        a.A010_関数.Equals(A010, StringComparison.OrdinalIgnoreCase) 'Ordinal fail

            Dim foundRow = (From c As DataSet_Sonota.T430Row In q).FirstOrDefault

            If foundRow Is Nothing Then
                Return False
            Else
                ' The ByRef parameter is assigned only on a hit, so callers should check the
                ' return value before using it.
                T430 = foundRow
                Return True
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Follows the same pattern as Get_T400_A000 for T436, selecting by number. Each match is
    ''' wrapped in a Row_T436 and appended, and the result is True only when at least one row
    ''' matched.
    ''' </summary>
    Public Function Get_T436_L000(ds_Sonota As DataSet_Sonota, ByRef lst_T436 As List(Of Row_T436), L000 As Integer) As Boolean
        Try

            If ds_Sonota.T436 Is Nothing Then Return False

            Dim q = From a In ds_Sonota.T436
                    Where a.L000_No = L000

            If q.Count > 0 Then

                For Each r As DataSet_Sonota.T436Row In q
                    Dim context As New Row_T436(r)
                    lst_T436.Add(context)
                Next
                Return True

            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

#End Region

End Class 'DataManager_Sonota
