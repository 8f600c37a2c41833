' Gives access to the S000 system table in two ways. Methods that take a DataSet_Sys fill, update
' and query its S000 table through an S000TableAdapter, using the connection string passed to the
' constructor. S000TableDataLoad instead reads the whole table into a private copy, which the
' recordset-index and table-name lookups use. That load connects through CtSysMdbPath and
' CtSysMdwPath, so a path must first be set through SetCtsysPath or CtSysMdbPath; setting it also
' fixes CtApplicationDirectory, from which the workgroup path is derived. Until a load succeeds,
' the private lookups see an empty table and return empty results.
Imports DalvoNor.Model.DataSet_SysTableAdapters
Imports DalvoNor.Model.Global_Const
Imports FenleTra.Common

Public Class DataManager_Sys
    Inherits DataManager_Base

    ''' <summary>
    ''' Private copy of S000 filled by S000TableDataLoad. The constructor starts it as an empty
    ''' table, so GetTableName, GetDataBasePath, Get_T_S000 and GetList_T_S000 return empty results
    ''' until a load succeeds.
    ''' </summary>
    Private _tblS000 As DataSet_Sys.S000DataTable

    ''' <summary>
    ''' Set only after a load that returned at least one row; a failed load leaves it as it was.
    ''' </summary>
    Private _IsS000Loaded As Boolean

    ''' <summary>
    ''' When Nothing, CtSysMdwPath falls back to ctsys.mdw in CtApplicationDirectory.
    ''' </summary>
    Private _ctsysmdwPath As String

    ''' <summary>
    ''' Holds only a path that existed when it was set; invalid input resets it to Nothing.
    ''' </summary>
    Private _ctsysmdbPath As String
    ''' <summary>
    ''' 新しい DataManager_Sys インスタンスを初期化します。
    ''' </summary>
    ''' <param name="strConnectionString">H2マーケット保守DB用</param>
    Public Sub New(strConnectionString As String)
        ' _strConnectionString comes from DataManager_Base and is used by the adapter methods that
        ' take a DataSet_Sys, not by S000TableDataLoad.
        _strConnectionString = strConnectionString

        _tblS000 = New DataSet_Sys.S000DataTable
    End Sub

    Public ReadOnly Property CtSysMdwPath As String
        Get
            ' With CtApplicationDirectory "C:\sys" and no explicit value, the result is
            ' "C:\sys\ctsys.mdw". The directory is normally set as a side effect of assigning
            ' CtSysMdbPath.
            If _ctsysmdwPath Is Nothing Then

                If CtApplicationDirectory Is Nothing Then
                    Throw New ArgumentException("ctsys.mdwのパスが設定されていません。")
                End If

                Return System.IO.Path.Combine(CtApplicationDirectory, "ctsys.mdw")
            Else
                Return _ctsysmdwPath
            End If
        End Get
    End Property

    Public Property CtSysMdbPath As String
        Get
            If _ctsysmdbPath Is Nothing Then
                Throw New ArgumentException("ctsys.mdbのパスが設定されていません。")
            End If

            Return _ctsysmdbPath
        End Get
        Set(value As String)
            ' The field is cleared before throwing, so a later read of the getter fails instead of
            ' returning the previous path.
            If String.IsNullOrWhiteSpace(value) Then
                _ctsysmdbPath = Nothing
                Throw New ArgumentException("NULLまたは空白が設定されています。")
            End If

            If System.IO.File.Exists(value) Then
                _ctsysmdbPath = value
                ' Only a valid path moves CtApplicationDirectory, which in turn moves the default
                ' CtSysMdwPath to the same folder.
                CtApplicationDirectory = System.IO.Path.GetDirectoryName(value)
            Else
                _ctsysmdbPath = Nothing
                Throw New ArgumentException("設定されたctsys.mdbは存在しません。")
            End If
        End Set
    End Property

    Public Property CtApplicationDirectory As String

    ReadOnly Property IsS000Loaded As Boolean
        Get
            Return _IsS000Loaded
        End Get
    End Property

    ''' <summary>
    '''     データセットにデータを取り込みます。
    ''' </summary>
    ''' <param name="ds_Sys">取り込む対象のデータセット</param>
    ''' <returns>取得できた場合はTrue、そうでない場合はFalse</returns>
    Public Function Fill(ds_Sys As DataSet_Sys) As Boolean
        ' Fills only S000, so the result is either True or an exception. Any failure is rethrown
        ' as ApplicationException carrying just the message, so callers lose the original type and
        ' stack.
        Try
            Call S000_Fill(ds_Sys)
            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function


    Public Function S000_Fill(ds_Sys As DataSet_Sys) As Boolean
        Try
            Dim da_S000 As New S000TableAdapter
            ' A new adapter is made per call, and its connection string is overwritten so the
            ' table is read from the database given to the constructor rather than whatever the
            ' adapter starts with.
            da_S000.Connection.ConnectionString = _strConnectionString
            da_S000.Fill(ds_Sys.S000)

            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' S000_FillBy_A000 : A000　リンクテーブル名　指定でフィルします。
    ''' </summary>
    ''' <param name="ds_Sys"></param>
    ''' <param name="A000"></param>
    ''' <returns>Boolean</returns>
    Public Function S000_FillBy_A000(ds_Sys As DataSet_Sys, A000 As String) As Boolean
        Try
            Dim da_S000 As New S000TableAdapter
            da_S000.Connection.ConnectionString = _strConnectionString
            ' Loads the rows returned for the given link table name into ds_Sys.S000.
            da_S000.FillBy_A000(ds_Sys.S000, A000)
            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>s000を更新します。</summary>
    ''' <param name="ds_Sys"></param>
    ''' <returns></returns>
    Public Function S000_Update(ds_Sys As DataSet_Sys) As Boolean
        Try
            Dim da_S000 As New S000TableAdapter
            da_S000.Connection.ConnectionString = _strConnectionString
            ' Writes the added, changed and deleted rows of ds_Sys.S000 back through the adapter's
            ' commands.
            da_S000.Update(ds_Sys.S000)
            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' s000を取得します。
    ''' </summary>
    ''' <param name="ds_Sys"></param>
    ''' <returns></returns>
    Public Function Get_S000_A000(ds_Sys As DataSet_Sys, ByRef dr_S000 As Row_S000, A000 As String) As Boolean
        Try
            ' Assigned before any check, so the caller gets a non-Nothing, empty Row_S000 even
            ' when the result is False.
            dr_S000 = New Row_S000

            If ds_Sys.S000 Is Nothing Then
                Return False
            End If

            ' Exact comparison on the link table name; only the first match is kept even if
            ' several rows share it.
            Dim rows As IEnumerable(Of DataSet_Sys.S000Row) = ds_Sys.S000.Where(Function(a) a.A000_リンクテーブル名 = A000)

            If rows.Count > 0 Then
                dr_S000 = New Row_S000(rows.FirstOrDefault)
                Return True
            End If

            Return False


        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' s000を取得します。
    ''' </summary>
    ''' <param name="ds_Sys"></param>
    ''' <param name="lst_S000">S000のリスト格納先</param>
    ''' <returns></returns>
    Public Function Get_S000_LIKE_A000(ds_Sys As DataSet_Sys, ByRef lst_S000 As List(Of Row_S000), A000 As String) As Boolean
        Try
            lst_S000 = New List(Of Row_S000)

            If ds_Sys.S000 Is Nothing Then
                Return False
            End If

            ' Uses VB Like pattern matching. A000 "T_*" matches names such as "T_ABC", while "?"
            ' matches one character and "#" one digit; a pattern without wildcards behaves as an
            ' exact match.
            Dim rows As IEnumerable(Of DataSet_Sys.S000Row) = ds_Sys.S000.Where(Function(a) a.A000_リンクテーブル名 Like A000)

            If rows.Count > 0 Then
                For Each dr As DataSet_Sys.S000Row In rows
                    Dim dr_S000 = New Row_S000(dr)
                    lst_S000.Add(dr_S000)
                Next
                Return True
            End If
            Return False


        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' s000をA011_ファイル_MDBの昇順でソートして取得します。
    ''' </summary>
    ''' <param name="ds_Sys"></param>
    ''' <param name="lst_S000"></param>
    ''' <param name="A000"></param>
    ''' <returns></returns>
    Public Function Get_S000_LIKE_A000_ORDERBY_A011(ds_Sys As DataSet_Sys, ByRef lst_S000 As List(Of Row_S000), A000 As String) As Boolean
        Try
            lst_S000 = New List(Of Row_S000)

            If ds_Sys.S000 Is Nothing Then
                Return False
            End If

            ' Same filter as Get_S000_LIKE_A000, ordered ascending by file path so that rows for
            ' the same database file come together.
            Dim rows As IEnumerable(Of DataSet_Sys.S000Row) = ds_Sys.S000.Where(Function(a) a.A000_リンクテーブル名 Like A000).OrderBy(Function(a) a.A011_ファイル_MDB)

            If rows.Count > 0 Then
                For Each dr As DataSet_Sys.S000Row In rows
                    Dim dr_S000 = New Row_S000(dr)
                    lst_S000.Add(dr_S000)
                Next
                Return True
            End If
            Return False


        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' s000をA011_ファイル_MDBの昇順でソートして取得します。
    ''' </summary>
    ''' <param name="ds_Sys"></param>
    ''' <param name="lst_S000"></param>
    ''' <param name="A000"></param>
    ''' <returns></returns>
    Public Function GetLst_S000_LIKE_A000_ORDERBY_A011(ds_Sys As DataSet_Sys, ByRef lst_S000 As List(Of DataSet_Sys.S000Row), A000 As String) As Boolean
        Try
            ' Returns the typed rows themselves rather than Row_S000 copies, so edits made through
            ' the list change ds_Sys.
            lst_S000 = New List(Of DataSet_Sys.S000Row)

            If ds_Sys.S000 Is Nothing Then
                Return False
            End If

            Dim rows As IEnumerable(Of DataSet_Sys.S000Row) = ds_Sys.S000.Where(Function(a) a.A000_リンクテーブル名 Like A000).OrderBy(Function(a) a.A011_ファイル_MDB)

            If rows.Count > 0 Then
                For Each dr As DataSet_Sys.S000Row In rows
                    lst_S000.Add(dr)
                Next
                Return True
            End If
            Return False


        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Unlike Get_S000_A000, dr_S000 is left untouched when no row matches, and the row returned is
    ''' the live row in ds_Sys.
    ''' </summary>
    Public Function GetRow_S000_A000(ds_Sys As DataSet_Sys, ByRef dr_S000 As DataSet_Sys.S000Row, A000 As String) As Boolean
        Try
            If ds_Sys.S000 Is Nothing Then
                Return False
            End If

            Dim rows As IEnumerable(Of DataSet_Sys.S000Row) = ds_Sys.S000.Where(Function(a) a.A000_リンクテーブル名 = A000)

            If rows.Count > 0 Then
                dr_S000 = rows.FirstOrDefault
                Return True
            End If

            Return False

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Ctsysのpathをセットする
    ''' </summary>
    ''' <param name="sysdatapath"></param>
    Public Sub SetCtsysPath(sysdatapath As String)

        ' The extension is compared case-insensitively. "D:\ct\CTSYS.MDW" maps to
        ' "D:\ct\ctsys.mdb", whose existence is then checked by the CtSysMdbPath setter. Any other
        ' extension leaves all paths unchanged and raises no error.
        Select Case System.IO.Path.GetExtension(sysdatapath).ToLower
            Case ".mdb"
                CtSysMdbPath = sysdatapath

            Case ".mdw"
                CtSysMdbPath = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(sysdatapath), "ctsys.mdb")

            Case Else
                Exit Sub

        End Select

    End Sub

    Public Function GetMDBPath_fromTableName(TableName As String) As String
        Return ""
    End Function

    ''' <summary>
    '''     テーブル名を返す
    ''' </summary>
    ''' <returns></returns>
    Public Function GetTableName(RecordSetIndex As Integer) As String
        If Me._tblS000 Is Nothing Then Return ""
        ' Only rows with a non-null recordset index can match. For index 3 with rows (I011=3,
        ' A012="T1") and (I011=3, A012="T2"), the first in table order wins and "T1" is returned.
        Dim rows As IEnumerable(Of DataSet_Sys.S000Row) = _tblS000.Where(Function(r) r.IsI011_OpenRecordsetNull = False AndAlso r.I011_OpenRecordset = RecordSetIndex)
        If rows.Count > 0 Then
            ' A missing table name, no match and no loaded data all give "", so callers cannot
            ' tell them apart; TryGetTableName maps all of them to False.
            If rows.FirstOrDefault.IsA012_テーブル名Null = True Then
                Return ""
            Else
                Return rows.FirstOrDefault.A012_テーブル名
            End If
        Else
            Return ""
        End If
    End Function

    Public Function TryGetTableName(RecordSetIndex As Integer, ByRef TableName As String) As Boolean
        Try
            TableName = GetTableName(RecordSetIndex)
            ' Exceptions from the lookup are swallowed here. On an exception TableName keeps
            ' whatever value the caller passed in.
            If String.IsNullOrEmpty(TableName) Then Return False
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    '''     データベースパスを返す
    ''' </summary>
    ''' <returns></returns>
    Public Function GetDataBasePath(RecordSetIndex As Integer) As String
        If Me._tblS000 Is Nothing Then Return ""
        ' Same row selection as GetTableName, returning the file path column instead of the table
        ' name.
        Dim rows As IEnumerable(Of DataSet_Sys.S000Row) = _tblS000.Where(Function(r) r.IsI011_OpenRecordsetNull = False AndAlso r.I011_OpenRecordset = RecordSetIndex)
        If rows.Count > 0 Then
            If rows.FirstOrDefault.IsA011_ファイル_MDBNull = True Then
                Return ""
            Else
                Return rows.FirstOrDefault.A011_ファイル_MDB
            End If
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' S000テーブルの行を返す。
    ''' </summary>
    ''' <returns></returns>
    Public Function Get_T_S000(TableName As String) As Row_S000
        If Me._tblS000 Is Nothing Then Return Nothing
        ' Lookup by table name, not by index. A first match without a file path yields Nothing,
        ' the same as no match, so GetConnectionString then reports the table as not configured.
        Dim rows As IEnumerable(Of DataSet_Sys.S000Row) = _tblS000.Where(Function(r) r.IsA012_テーブル名Null = False AndAlso r.A012_テーブル名 = TableName)
        If rows.Count > 0 Then
            If rows.FirstOrDefault.IsA011_ファイル_MDBNull = True Then
                Return Nothing
            Else
                Return New Row_S000(rows.FirstOrDefault)
            End If
        Else
            Return Nothing
        End If
    End Function

    Public Function GetConnectionString(TableName As String) As String
        Dim acs As New Access
        Try
            ' Finds the configured row for the table, checks that its file exists, builds a
            ' connection from the row's file and password plus the workgroup file, then confirms
            ' the table is inside that file. Each failure throws ArgumentException with its own
            ' message.
            Dim dr As Row_S000 = Get_T_S000(TableName)
            If dr IsNot Nothing Then
                If System.IO.File.Exists(dr.A011) = True Then
                    ' CtSysMdwPath is read here, so this throws if neither an explicit workgroup
                    ' path nor CtApplicationDirectory is set.
                    Dim ConnectionString As String = acs.ConnectionStringGet_Jet4(dr.A011, Me.CtSysMdwPath, dr.PassWord, "CTﾕｰｻﾞｰ", "<WORKGROUP_PASSWORD>")
                    If acs.TableExists(TableName, ConnectionString) Then
                        Return ConnectionString
                    Else
                        Throw New ArgumentException(dr.A011 & "にテーブル" & TableName & "は存在しません。")
                    End If
                Else
                    Throw New ArgumentException(dr.A011 & "は存在しません。")
                End If
            Else
                Throw New ArgumentException(TableName & "はシステム設定されていません。")
            End If

        Catch ex As Exception
            ' Throw without an argument rethrows the exception and keeps the original stack trace.
            Throw
        End Try

    End Function

    Public Sub S000TableDataLoad()

        Dim acs As New Access
        Try
            Dim da As New S000TableAdapter
            ' Uses the CT_SYS_TBL password constant rather than a per-row password. Reading
            ' CtSysMdbPath throws until a path has been set.
            da.Connection.ConnectionString = acs.ConnectionStringGet_Jet4(Me.CtSysMdbPath, Me.CtSysMdwPath, CT_SYS_TBL.PASSWORD, "CTﾕｰｻﾞｰ", "<WORKGROUP_PASSWORD>")
            ' GetData replaces the private table before the row count is checked. After an empty
            ' read the old rows are gone, even though the loaded flag stays as it was.
            _tblS000 = da.GetData

            If (_tblS000.Rows.Count = 0) Then
                Throw New ArgumentException("S000テーブルデータの件数が0です。")
            End If

            _IsS000Loaded = True

        Catch ex As Exception
            Throw

        End Try
    End Sub

    Public Function GetList_T_S000() As List(Of Row_S000)
        Dim lst As New List(Of Row_S000)
        ' Copies every row of the private table; before a successful load this gives an empty
        ' list.
        For Each dr As DataSet_Sys.S000Row In _tblS000
            Dim _dr_default = New Row_S000(dr)
            If _dr_default Is Nothing = False Then lst.Add(_dr_default)
        Next
        Return lst

    End Function

End Class
