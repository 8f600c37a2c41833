
'
'*は使用しない
'Public は使用しているもの
'Throwは意図的に投げているもの(内部処理は別で制御されるもの)
'他は、常にTry-Catchしているもの
'
'***** DAO.DBEngine *****
'*DaoVersion,
'PDW,*SystemDB, *IniPath, *SumPath,
'*LoginTimeout, *DefaultUser, *DefaultPassword,
'Errors, Errors_Count, Errors_Description, Errors_Number, Errors_Sourc,, Errors_HelpFile, Errors_HelpContext,
'*Connections, *Connections_Count, *Connections_Name, *Connections_QueryTimeout, *Connections_Connect, *Connection_Collate,
'CreateWorkspace,
'CompactDatabase,
'*Idle,
'*Workspaces, Workspaces_Count, 
'Workspaces_Name, Workspaces_IsolateODBCTrans,
'Close_Workspace
'
'
'DAOWorkspace_cls
'	CreateDatabase,
'	Databases, Databases_Count, Databases_Name, Databases_QueryTimeout, Databases_Connect, Databases_Collate,
'	OpenDatabase, Close_Database, Execute
'	Name,
'	BeginTrans_Workspace, CommitTrans_Workspace, Rollback_Workspace,
'DAODatabase_cls
'
'
'***** 
'
'***** DAOTableDef_cls *****
'	**Name**
'	dao_db.TableDefs.Refresh
'	
'	TableDefs, TableDefs_Count, TableDefs_Name(Get), TabledDefs_DateCreated(Get), TableDefs_LastUpdated(Get), 
'	TableDefs_ValidationRule(Get), TableDefs_ValidateText(Get), TableDefs_RecordCount(Get),
'	TableDefs_SourceTableName(Get), TableDefs_ConnectionString(Get),
'	CreateTableDef, Append, 
'	CreateTableDef_CopyFrom,
'	DeleteTableDef, DeleteTableDef_Delete,
'	OpenRecordset_Table,
'	**DropRecordset_Table**,
'***** DAOIndexes_cls *****
'	Indexes, Indexes_Count, Indexes_Name, Indexes_Primary, Indexes_Unique, Indexes_IgnoweNulls, Indexes_Required, Indexes_DistinctCountError, Indexes_UpdatableWithError,
'	CreateIndex, amends new fied to Index,
'	CreateIndex2, amends new fied to Index,
'	Append, 
'	CreateIndex_CopyFrom,
'	DeleteIndex, 
'***** DAOFields_cls *****
'	Fields, Fields_Count, Fields_Name, Fields_Type, Fields_Size, Fields_OriginalValue, Fields_VisibleValue, Fields_Value, Fields_ValidateText, Fields_ValidationRule, Fields_AllowZeroLength,
'	*Fields_DefaultValue, *Fields_CollatingOrder, *Fields_Required, *Fields_ForeignName, *Fields_Source, *Fields_OrdinalPosition, *Fields_VisibleValue, *Fields_DDLValue,
'	CreateField, Append,
'***** DAOProperties_cls *****
'	Properties, Properties_Count, Properties_Name, Properties_Type, Properties_Value, 
'	CreateProperty, Properties_Append, 
'	DeleteProperties, DeleteProperties_Delete,
'	Append
'***** DAOQueryDefs_cls *****
'	QueryDefs, QueryDefs_Count, Q.QueryDefs.Name, QueryDefs_Type, QueryDefs_Updatable, QueryDefs_KeepLocal, QueryDefs_Connect, QueryDefs_ODBCTimeout, QueryDefs_ReturnsRecords, *QueryDefs_RecordsAffected,
'    CreateQueryDef, QueryDefs_Append
'	DeleteQueryDef, DeleteQueryDef_Delete,
'	OpenRecordset_Query, 
'    *InsertLine
'
'
'***** ComContainers_cls *****
'***** DAORecordsets_cls *****
'	Recordsets, Recordsets_Count, Recordsets_Name, *Recordsets_Connect, *Recordsets_StillExecuting, *Recordsets_StillExecuting, *Recordsets_Transactions,
'***** DAORecordset_cls *****
'	
'	Recordset属性
'	**Type**, Name, Index,  **BOF**, **EOF**, Bookmarkable,
'	NoMatch, LastModified, RecordCount, RecordExists, BookMark,
'	Recordset_Fields, Field, Field_GetValue, Field_SetValue
'	
'	%RecordsetRecord_Property%
'	IsRecordsetEmpty,
'	%RecordsetLocking_Property%
'	
'	Seek, 
'	MoveFirst, ModeLast, MoveNext, MovePrevious, 
'	FindFirst, 
'	AddNew, Edit,
'	Update, Delete, Cance
'		ComContainers
'
'
'***** DAOError_cls *****
'***** DAODTC_cls *****
'
'
''' <summary>
'''DAO注意事項
'''1.Project内に参照設定
'''    DAO3*****Lib ～ 4.0　を参照設定
''' </summary>
<Microsoft.VisualBasic.ComClass("281c5981-5430-4a97-962a-54a434057647", "073e00c6-c5e6-40b3-a004-d8047ec07c0c", "868dabb7-11b0-44c4-9091-856544f1f365")> _
Public Class DAOAccess
    Inherits AccessManager	    '継承クラス

    ''' <summary>
    ''' The three identifiers repeat the GUIDs given in the ComClass attribute, exposing them as
    ''' constants for the COM registration of the class, its interface and its events.
    ''' </summary>
    Public Const ClassId As String = "281c5981-5430-4a97-962a-54a434057647"
    Public Const InterfaceId As String = "073e00c6-c5e6-40b3-a004-d8047ec07c0c"
    Public Const EventsId As String = "868dabb7-11b0-44c4-9091-856544f1f365"

    '-----------------------------
    ' A : デバッグ関連
    '-----------------------------
    ''' <summary > 採用：遅い：調査中だが基本型と何が違う？？</summary>
    Private _blnデバッグ As Boolean = False

    ''' <summary > True:  Access実行結果ログ.txtファイルを作成する</summary>
    Public bln実行結果検証ログ書き出し As Boolean = False
    '
    '-----------------------------
    ' B : CLS内グローバル宣言
    '-----------------------------
    Protected dao_en As New DAO.DBEngine
    ''' <summary>
    ''' VB array bounds are inclusive, so dao_ws has slots 0 and 1, dao_db has 0 to 512 and dao_rs
    ''' has 0 to 925. Callers address every workspace, database and recordset by these slot numbers.
    ''' A number outside the range raises IndexOutOfRangeException, which the wrapping methods log
    ''' and rethrow. A slot holds Nothing until a Create or Open call fills it.
    ''' </summary>
    Protected dao_ws(1) As DAO.Workspace
    Protected dao_db(512) As DAO.Database
    Protected dao_rs(925) As DAO.Recordset
    ''' <summary>
    ''' dao_tabledef, dao_index, dao_indexfield, dao_field and dao_property each hold the one object
    ''' currently being built by the step-by-step Create and Append_ methods. Starting a new one
    ''' replaces the reference. The matching Append_ method appends the object and then releases the
    ''' field back to Nothing.
    ''' </summary>
    Protected dao_tabledef As DAO.TableDef
    Protected dao_index As DAO.Index
    Protected dao_indexfield As DAO.Field
    Protected dao_field As DAO.Field
    Protected dao_property As DAO.Property
    Protected dao_querydef As DAO.QueryDef


    ' Workspace-Database-Recordset名称保存用
    ' Workspace-Database-Recordset番号キーでの関連付け用
    ' おもに、エラー処理に使用

    'Workspace名称上書き用
    Protected dao_workspace_name As New Dictionary(Of String, String)

    'Database名称 ＆ 所属Workspace番号上書き用
    Protected dao_database_workspace As New Dictionary(Of String, String)
    ''' <summary>
    ''' Each of these dictionaries is keyed by a slot number written as a string, e.g. "3".
    ''' dao_database_workspace maps a database slot to its workspace slot. dao_database_name maps it
    ''' to the name passed when the database was opened or created. Close_Workspace matches both
    ''' against the open DAO databases to find which slots to close.
    ''' </summary>
    Protected dao_database_name As New Dictionary(Of String, String)

    'Recordset名称 ＆ 所属Database番号 上書き用
    Protected dao_recordset_database As New Dictionary(Of String, String)
    ''' <summary>
    ''' These two dictionaries do the same for recordset slots. OpenRecordset fills them with the
    ''' database slot and the DAO recordset name, and Close_Recordset removes them. Close_Database
    ''' uses them to find the slots still open on a database.
    ''' </summary>
    Protected dao_recordset_name As New Dictionary(Of String, String)

    '*************************************************************
    '*　追加：2016/5　新StartUp変更対応
    '*************************************************************
    ' Caption等　：　MigrationHelper_cls  : Hashtable 定義
    ' Excel等　　：　AccessManager_cls : Hashtableに置き変え
    '*************************************************************
    'Hashtable用
    Private dic_intDatabase_strRecordset As New Dictionary(Of Integer, String)      'Database毎のRecordset番号を収める

    ''' <summary>
    ''' Typed list of dao_field構造体 entries; the shown methods cache through dicDao_field構造体 instead.
    ''' </summary>
    Public Property lstDao_field構造体 As New System.Collections.Generic.List(Of DAOAccess.dao_field構造体)

    ''' <summary>
    ''' Cache of DAO Field objects. The key is the field name and the recordset slot joined by a
    ''' comma, e.g. "PRICE,12". getDao_field構造体 fills it on first access. removeDao_field構造体 drops a
    ''' slot's entries whenever that slot is reopened or closed, so no Field from an earlier
    ''' recordset in the slot is read again.
    ''' </summary>
    Public Property dicDao_field構造体 As New System.Collections.Generic.Dictionary(Of String, DAO.Field)

    ''' <summary>
    ''' Passes straight through to the engine's SystemDB setting, the workgroup information file the
    ''' DBEngine consults when it creates workspaces.
    ''' </summary>
    Public Property SystemDB() As String
        Get
            Return dao_en.SystemDB
        End Get
        Set(ByVal value As String)
            dao_en.SystemDB = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the engine's Errors collection, which DAO fills with the error details of the most
    ''' recent failed operation.
    ''' </summary>
    Public ReadOnly Property Errors() As DAO.Errors
        Get
            Return dao_en.Errors
        End Get
    End Property

    Public ReadOnly Property Errors_Count() As Short
        Get
            Return dao_en.Errors.Count
        End Get
    End Property

    ''' <summary>
    ''' Reads the first entry of the engine's Errors collection. When the collection is empty the
    ''' indexer raises an error, so check Errors_Count first.
    ''' </summary>
    Public ReadOnly Property Errors_Number() As Integer
        Get
            Return dao_en.Errors(0).Number
        End Get
    End Property

    '06/24追加
    Public Function CreateWorkspace(ByVal intWorkspace As Integer _
                                  , ByVal strWorkspace As String _
                                  , ByVal strUserName As String _
                                  , ByVal strPassword As String _
                                  , Optional ByVal objUseType As Object = DAO.WorkspaceTypeEnum.dbUseJet) _
                                               As Boolean
        ' Creates a DAO workspace in the given slot and appends it to the engine's Workspaces
        ' collection, so the engine lists it by name. The name is then recorded in
        ' dao_workspace_name, replacing an earlier entry for the same slot. Errors go to the event
        ' log, the file log and the message display and are then rethrown, so callers see either
        ' True or an exception.
        Try
            'Workspaceを作成
            dao_ws(intWorkspace) = dao_en.CreateWorkspace(strWorkspace _
                                              , strUserName _
                                              , strPassword _
                                              , objUseType)
            dao_en.Workspaces.Append(dao_ws(intWorkspace))

            'Workspaceを保持
            If dao_workspace_name.ContainsKey(intWorkspace.ToString) Then
                dao_workspace_name(intWorkspace.ToString) = strWorkspace
            Else
                dao_workspace_name.Add(intWorkspace.ToString, strWorkspace)
            End If
            Return True

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Function

    '06/24追加
    Public Sub CompactDatabase(ByVal file1 As String _
                             , ByVal file2 As String _
                             , ByVal dstLocale As Object _
                             , ByVal dstOption As Object _
                             , ByVal srcLocale As Object)
        ' Nothing arguments become Type.Missing, so the COM call treats them as omitted and DAO
        ' applies its own defaults; srcLocale is passed as given. Unlike most methods here, a
        ' failure is logged and shown but not rethrown, so the caller gets no signal that
        ' compaction failed.
        Try
            If dstLocale Is Nothing Then dstLocale = Type.Missing
            If dstOption Is Nothing Then dstOption = Type.Missing
            dao_en.CompactDatabase(file1 _
                                   , file2 _
                                   , dstLocale _
                                   , dstOption _
                                   , srcLocale)
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
        End Try
    End Sub

    '06/24追加
    Public Sub Close_Workspace(ByVal intWorkspace As Integer)
        Try
            ' An empty slot returns at once, so closing a workspace that is already closed does
            ' nothing.
            If dao_ws(intWorkspace) Is Nothing Then Exit Sub

            '　開かれているデータベースを全て閉じる
            Dim blnAllClosedDB As Boolean = False
            Dim intDatabase As Integer
            ' Each pass closes, through Close_Database, a database of this workspace whose slot is
            ' recorded in dao_database_name with this workspace number; Close_Database also closes
            ' that database's tracked recordsets. The While repeats until a whole pass closes
            ' nothing. Databases not recorded for this workspace are not closed by the loop and do
            ' not keep it running.
            While blnAllClosedDB = False
                blnAllClosedDB = True
                For Each objRs As DAO.Database In dao_ws(intWorkspace).Databases

                    For Each Key In dao_database_name.Keys
                        If dao_database_name(Key) = objRs.Name Then
                            If dao_database_workspace(Key) = intWorkspace.ToString Then
                                intDatabase = CInt(Key)
                                Close_Database(intDatabase)
                                blnAllClosedDB = False
                                ' Exit For is required here. Close_Database removes the key from
                                ' dao_database_name, the dictionary this inner loop is
                                ' enumerating, and advancing the enumerator after that change
                                ' would throw InvalidOperationException.
                                Exit For
                            End If
                        End If
                    Next
                Next
            End While

            ' The workspace is closed only after its tracked databases. Its COM reference is then
            ' released, ReleaseObject sets the slot to Nothing, and its name entry is removed so
            ' the slot can be created again.
            dao_ws(intWorkspace).Close()
            ReleaseObject(dao_ws(intWorkspace))
            dao_workspace_name.Remove(intWorkspace.ToString)
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Sub

#Region "06/24追加"

    ''' <summary>
    ''' Transactions belong to the workspace slot, so BeginTrans, CommitTrans and Rollback cover the
    ''' work of every database opened in that workspace. Commit and Rollback need an earlier
    ''' BeginTrans on the same slot. Otherwise DAO raises an error, which is logged and rethrown.
    ''' </summary>
    Public Sub BeginTrans_Workspace(ByVal intWorkspace As Integer)
        Try
            dao_ws(intWorkspace).BeginTrans()
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Sub

    Public Sub CommitTrans_Workspace(ByVal intWorkspace As Integer)
        Try
            dao_ws(intWorkspace).CommitTrans()
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Sub

    Public Sub Rollback_Workspace(ByVal intWorkspace As Integer)
        Try
            dao_ws(intWorkspace).Rollback()
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Reads and writes the DAO workspace's own Name. dao_workspace_name keeps the value recorded
    ''' by CreateWorkspace.
    ''' </summary>
    Public Property Workspace_Name(ByVal intWorkSpace As Integer) As String
        Get
            Return dao_ws(intWorkSpace).Name
        End Get
        Set(ByVal value As String)
            dao_ws(intWorkSpace).Name = value
        End Set
    End Property
    Public ReadOnly Property Workspace_Databases(ByVal intWorkSpace As Integer) As DAO.Databases
        Get
            Return dao_ws(intWorkSpace).Databases
        End Get
    End Property
#End Region

#Region "06/24追加"
    Public Function CreateDatabase(ByVal intDatabase As Integer _
                                 , ByVal intWorkspace As Integer _
                                 , ByVal strDatabase As String _
                                 , ByVal strConnect As String _
                                 , Optional ByVal objOption As Object = Nothing) As Boolean
        ' Creates a new database file through the workspace in intWorkspace and fills the database
        ' slot. It records the workspace slot and the name exactly as OpenDatabase does, so
        ' Close_Workspace can later find and close it. An omitted option becomes Type.Missing,
        ' giving the DAO default.
        Try
            If objOption Is Nothing Then objOption = Type.Missing

            dao_db(intDatabase) = dao_ws(intWorkspace).CreateDatabase(strDatabase, strConnect, objOption)

            If dao_database_workspace.ContainsKey(intDatabase.ToString) Then
                dao_database_workspace(intDatabase.ToString) = intWorkspace.ToString
            Else
                dao_database_workspace.Add(intDatabase.ToString, intWorkspace.ToString)
            End If

            If dao_database_name.ContainsKey(intDatabase.ToString) Then
                dao_database_name(intDatabase.ToString) = strDatabase
            Else
                dao_database_name.Add(intDatabase.ToString, strDatabase)
            End If

            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Function

    ''' <summary >
    ''' OpenDatabase(intWorkspace)を開く  ＊インデックス0　として利用可能
    ''' </summary>
    Public Function OpenDatabase(ByVal intDatabase As Integer _
                             , ByVal intWorkspace As Integer _
                             , ByVal strDatabase As String _
                             , ByVal objOptions As Object _
                             , ByVal objReadOnly As Object _
                             , ByVal objConnect As Object _
                             , ByVal strWorkspace As String _
                             , ByVal strUserName As String _
                             , ByVal strPassword As String _
                               ) As Boolean
        ' If the workspace slot is still empty, this first creates a Jet workspace named "W" plus
        ' the slot number, e.g. "W0" for slot 0, using the given user and password. It then hands
        ' over to the six-argument overload. When the slot is already filled, the existing
        ' workspace is reused and the credentials play no part.
        Try
            '指定したインデックスがNullならWorkspaceを新規作成
            If dao_ws(intWorkspace) Is Nothing Then
                CreateWorkspace(intWorkspace, "W" & intWorkspace, strUserName, strPassword, DAO.WorkspaceTypeEnum.dbUseJet)
            End If
            Return OpenDatabase(intDatabase _
                              , intWorkspace _
                              , strDatabase _
                              , objOptions _
                              , objReadOnly _
                              , objConnect)
        Catch ex As Exception
            ' This overload turns a failure into a False result instead of rethrowing.
            ' CreateWorkspace and the inner OpenDatabase each log and rethrow first, so one
            ' failure is reported both by that call and by this handler.
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function


    Public Function OpenDatabase(ByVal intDatabase As Integer _
                               , ByVal intWorkspace As Integer _
                               , ByVal strDatabase As String _
                               , Optional ByVal objOptions As Object = False _
                               , Optional ByVal objReadOnly As Object = False _
                               , Optional ByVal objConnect As Object = Nothing) As Boolean
        ' Opens the database file in the given workspace slot and stores it in the database slot,
        ' replacing whatever reference the slot held. By default objOptions False asks for shared
        ' rather than exclusive access and objReadOnly False for read-write; an omitted connect
        ' string becomes Type.Missing. The workspace and name entries are then updated so
        ' Close_Workspace and Close_Database can find this slot.
        Try
            If objConnect Is Nothing Then objConnect = Type.Missing
            dao_db(intDatabase) = dao_ws(intWorkspace).OpenDatabase(strDatabase, objOptions, objReadOnly, objConnect)
            If dao_database_workspace.ContainsKey(intDatabase.ToString) Then
                dao_database_workspace(intDatabase.ToString) = intWorkspace.ToString
            Else
                dao_database_workspace.Add(intDatabase.ToString, intWorkspace.ToString)
            End If

            If dao_database_name.ContainsKey(intDatabase.ToString) Then
                dao_database_name(intDatabase.ToString) = strDatabase
            Else
                dao_database_name.Add(intDatabase.ToString, strDatabase)
            End If
            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' The slot must hold an open database; an empty slot throws NullReferenceException on
    ''' Recordsets, which is logged and rethrown. Recordsets are closed only when dao_recordset_name
    ''' and dao_recordset_database hold an entry for them; OpenRecordset adds such
    ''' entries.
    ''' </summary>
    Public Sub Close_Database(ByVal intDatabase As Integer)
        Try
            Dim blnAllClosedRs As Boolean
            Dim intRecordset As Integer

            blnAllClosedRs = False
            ' Each pass walks the database's open DAO recordsets and looks for a slot whose
            ' recorded name and database slot both match. It closes that slot through
            ' Close_Recordset. The loop ends after a pass that closes nothing, so recordsets with
            ' no matching entry are not closed by this loop.
            While blnAllClosedRs = False
                blnAllClosedRs = True
                For Each objRs As DAO.Recordset In dao_db(intDatabase).Recordsets

                    For Each Key In dao_recordset_name.Keys
                        If dao_recordset_name(Key) = objRs.Name Then
                            If dao_recordset_database(Key) = intDatabase.ToString Then
                                intRecordset = CInt(Key)
                                Close_Recordset(intRecordset)
                                blnAllClosedRs = False
                                ' Exit For is needed because Close_Recordset removes the key from
                                ' dao_recordset_name while this inner loop is enumerating it;
                                ' advancing after that would throw InvalidOperationException.
                                Exit For
                            End If
                        End If
                    Next
                Next

            End While

            ' After the recordsets, the database itself is closed and its COM reference released,
            ' which clears the slot. Both bookkeeping entries are removed so a later OpenDatabase
            ' or CreateDatabase can reuse the slot number.
            dao_db(intDatabase).Close()
            ReleaseObject(dao_db(intDatabase))
            dao_database_workspace.Remove(intDatabase.ToString)
            dao_database_name.Remove(intDatabase.ToString)


        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Sub

    Public Sub Execute_Database(ByVal intDatabase As Integer, ByVal strQuery As String, Optional ByVal objOptions As Object = Nothing)
        Try
            ' Runs an action query on the database slot. Nothing options become Type.Missing, so
            ' DAO uses its default execution options.
            If objOptions Is Nothing Then objOptions = Type.Missing
            dao_db(intDatabase).Execute(strQuery, objOptions)
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Sub

    Public ReadOnly Property Database_Name(ByVal intDatabase As Integer) As String
        Get
            ' Returns Nothing for an empty slot instead of raising an error, so callers can test
            ' whether a database slot is open.
            If dao_db(intDatabase) Is Nothing Then Return Nothing
            Return dao_db(intDatabase).Name
        End Get
    End Property

#End Region

#Region "DAORecordsets_cls"

    Public ReadOnly Property Database_Recordsets(ByVal intDatabase As Integer) As DAO.Recordsets
        Get

            Return dao_db(intDatabase).Recordsets
        End Get
    End Property

#End Region

#Region "DAOTableDefs_cls"

    Public ReadOnly Property Database_TableDefs(ByVal intDatabase As Integer) _
                                                As Collections.Generic.List(Of gi.Models.dbTableDef)
        Get
            ' Builds a list with one gi.Models.dbTableDef per entry in the database's TableDefs
            ' collection, carrying only the table name.
            Dim lstRet As New System.Collections.Generic.List(Of gi.Models.dbTableDef)
            Dim objTd As DAO.TableDef
            For Each objTd In dao_db(intDatabase).TableDefs
                Dim m As New gi.Models.dbTableDef(objTd.Name)
                lstRet.Add(m)
            Next
            Return lstRet
        End Get
    End Property

    Public Function CreateTableDef_CopyFrom(intDataBase As Integer, strTable As String, intFromDataBase As Integer, strFromTable As String) As Boolean
        ' This local dao_property hides the class field of the same name. Copying a table
        ' therefore leaves alone the pending property used by CreateProperty and
        ' Append_Properties.
        Dim dao_property As DAO.Property

        ' Copies the structure of strFromTable in slot intFromDataBase into a new table strTable
        ' in slot intDataBase. Indexes come first, then fields; the TableDef is then appended, and
        ' last the Description properties of fields and table are copied. The new TableDef is
        ' built in the shared dao_tabledef field, replacing any table pending from CreateTableDef.
        ' No rows are copied.
        Try
            '　あらかじめ、レイアウト情報からTableDef作成用の関数をコールする
            dao_tabledef = dao_db(intDataBase).CreateTableDef(strTable _
                                                              , Reflection.Missing.Value _
                                                              , Reflection.Missing.Value _
                                                              , Reflection.Missing.Value _
                                                              )


            'Index
            Dim dao_index1 As DAO.Index
            Dim dao_index2 As DAO.Index
            Dim daoIdxFld1 As DAO.Field
            Dim daoIdxFld2 As DAO.Field
            ' Each source index is recreated under the same name with the same fields in the same
            ' order. Index fields are created by name only. Primary, Required, Unique and
            ' IgnoreNulls are taken from the source index.
            For Each dao_index1 In dao_db(intFromDataBase).TableDefs(strFromTable).Indexes
                dao_index2 = dao_tabledef.CreateIndex(dao_index1.Name)

                For Each daoIdxFld1 In dao_index1.Fields
                    daoIdxFld2 = dao_index2.CreateField(daoIdxFld1.Name _
                                                        , Reflection.Missing.Value _
                                                        , Reflection.Missing.Value)
                    dao_index2.Primary = dao_index1.Primary
                    dao_index2.Required = dao_index1.Required
                    dao_index2.Unique = dao_index1.Unique
                    dao_index2.IgnoreNulls = dao_index1.IgnoreNulls
                    'ALINKEDコンバート対応(2014/5/9)
                    dao_index2.Fields.Append(daoIdxFld2)
                Next
                dao_tabledef.Indexes.Append(dao_index2)
            Next

            'Field  
            Dim dao_field1 As DAO.Field
            Dim dao_field2 As DAO.Field
            ' Each field is recreated with the source's name, type and size, so a text field of
            ' size 50 stays text of size 50. AllowZeroLength is copied only for text and memo
            ' fields, the two types that carry it. Required and DefaultValue are copied for every
            ' field.
            For Each dao_field1 In dao_db(intFromDataBase).TableDefs(strFromTable).Fields
                dao_field2 = dao_tabledef.CreateField(dao_field1.Name _
                                                      , dao_field1.Type _
                                                      , dao_field1.Size)

                Select Case dao_field1.Type
                    Case DAO.DataTypeEnum.dbText, DAO.DataTypeEnum.dbMemo
                        dao_field2.AllowZeroLength = dao_field1.AllowZeroLength
                End Select
                dao_field2.Required = dao_field1.Required
                dao_field2.DefaultValue = dao_field1.DefaultValue


                dao_tabledef.Fields.Append(dao_field2)
            Next

            '　Tableをdao_databaseへ追加
            dao_db(intDataBase).TableDefs.Append(dao_tabledef)

            'Field Property
            'ソースのPropertyの中で、ALinked/DA0　双方に共通するものは別処理で再設定
            '　例：Description　など
            Dim dao_fld1 As DAO.Field
            Dim dao_fld2 As DAO.Field
            Dim dao_p01 As DAO.Property
            ' This runs after the TableDef has been appended, and each target field is reached
            ' through the saved table by name. Only a property named Description is copied, and
            ' Exit For stops the scan once it is found. Source fields without one leave their copy
            ' without a description.
            For Each dao_fld1 In dao_db(intFromDataBase).TableDefs(strFromTable).Fields
                dao_fld2 = dao_tabledef.Fields(dao_fld1.Name)
                For Each dao_p01 In dao_fld1.Properties
                    If dao_p01.Name = "Description" Then
                        Dim dao_p02 As DAO.Property
                        dao_p02 = dao_fld2.CreateProperty("Description" _
                                                          , DAO.DataTypeEnum.dbText _
                                                          , dao_fld1.Properties("Description").Value _
                                                          , Reflection.Missing.Value)
                        dao_fld2.Properties.Append(dao_p02)
                        Exit For
                    End If
                Next
            Next

            'Table Description
            For Each dao_p01 In dao_db(intFromDataBase).TableDefs(strFromTable).Properties
                ' The table's own Description, if the source has one, is created on the new table
                ' looked up by name in TableDefs and appended; the scan stops at the first match.
                If dao_p01.Name = "Description" Then
                    dao_property = dao_db(intDataBase).TableDefs(strTable).CreateProperty("Description" _
                                                               , DAO.DataTypeEnum.dbText _
                                                               , dao_p01.Value _
                                                               , Reflection.Missing.Value)
                    dao_db(intDataBase).TableDefs(strTable).Properties.Append(dao_property)
                    Exit For
                End If
            Next
            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Function


    Public Function CreateTableDef(ByVal intDataBase As Integer _
                                 , ByVal strTable As String _
                                 , Optional ByVal objAttributes As Object = Nothing _
                                 , Optional ByVal objSourceTableName As Object = Nothing _
                                 , Optional ByVal objConnect As Object = Nothing _
                                   ) As Boolean
        ' Starts the step-by-step build: CreateTableDef, then CreateField with Append_Fields per
        ' field, then CreateIndex with CreateIndexField and Append_IndexFields per key field, then
        ' Append_Indexes, and last Append_TableDefs. Only the name goes to DAO here. Attributes,
        ' SourceTableName and Connect are set afterwards, and only when passed, which is how a
        ' linked table gets its source and connect string.
        Try
            '　あらかじめ、レイアウト情報からTableDef作成用の関数をコールする
            dao_tabledef = dao_db(intDataBase).CreateTableDef(strTable _
                                                              , Reflection.Missing.Value _
                                                              , Reflection.Missing.Value _
                                                              , Reflection.Missing.Value _
                                                              )

            ' Nothing means the argument was omitted. The Then branch does nothing and the DAO
            ' default for that setting stays.
            If objAttributes Is Nothing Then
            Else
                dao_tabledef.Attributes = CInt(objAttributes)
            End If

            If objSourceTableName Is Nothing Then
            Else
                dao_tabledef.SourceTableName = CStr(objSourceTableName)
            End If

            If objConnect Is Nothing Then
            Else
                dao_tabledef.Connect = CStr(objConnect)
            End If

            Return True

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Appends the pending TableDef to the database, which saves the table, then releases it and
    ''' sets dao_tabledef to Nothing. Fields and indexes must therefore be appended before this
    ''' call. A CreateField or CreateIndex after it fails until CreateTableDef runs again.
    ''' </summary>
    Public Sub Append_TableDefs(ByVal intDataBase As Integer)
        Try
            dao_db(intDataBase).TableDefs.Append(dao_tabledef)
            ReleaseObject(dao_tabledef)
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the named table from the database slot. An unknown name raises a DAO error, which is
    ''' logged and rethrown.
    ''' </summary>
    Public Sub Delete_TableDef(ByVal intDataBase As Integer, ByVal strTable As String)
        Try
            '　指定レイアウトのTableDefをdelete
            dao_db(intDataBase).TableDefs.Delete(strTable)
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Re-reads the TableDefs collection, so that tables added or removed elsewhere appear in it.
    ''' </summary>
    Public Sub Refresh_TableDefs(ByVal intDataBase As Integer)
        Try
            '　TableDefs集合の更新
            dao_db(intDataBase).TableDefs.Refresh()
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Sub
#End Region

#Region "DAOIndexes_cls"
    ''' <summary>
    ''' Returns the live Indexes collection of an existing table in the database slot, looked up by
    ''' name on each call.
    ''' </summary>
    Public ReadOnly Property TableDefs_Indexes(ByVal intDatabase As Integer,
                                              ByVal strTable As String) As DAO.Indexes
        Get
            Return dao_db(intDatabase).TableDefs(strTable).Indexes
        End Get
    End Property


    ''' <summary>
    ''' Starts a new index on the pending dao_tabledef and keeps it in dao_index, so CreateTableDef
    ''' must have run first. The index gets its fields through CreateIndexField and
    ''' Append_IndexFields and reaches the table through Append_Indexes.
    ''' </summary>
    Public Function CreateIndex(ByVal strIndex As String) As Boolean
        Try
            dao_index = dao_tabledef.CreateIndex(strIndex)
            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Function

    'TableDef集合への追加を確実にするため、Indexに対してApprendを追加
    Public Sub Append_IndexFields()
        ' Adds the field from the last CreateIndexField to dao_index. dao_indexfield holds one
        ' field at a time, so a two-column key needs CreateIndexField("A"), Append_IndexFields,
        ' CreateIndexField("B"), Append_IndexFields, in key order.
        Try
            dao_index.Fields.Append(dao_indexfield)  '2013/09/27 Add
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Sub

    Public Function CreateIndexField(ByVal strField As String _
                                 , Optional ByVal objType As Object = Nothing _
                                 , Optional ByVal objSize As Object = Nothing) As Boolean
        ' A type or size given as Nothing becomes Type.Missing, so an index field can be created
        ' by name alone.
        Try
            If objType Is Nothing Then objType = Type.Missing
            If objSize Is Nothing Then objSize = Type.Missing

            ' Add 27/09/2013
            dao_indexfield = dao_index.CreateField(strField, objType, objSize)
            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Function

    Public Function CreateIndex_CopyFrom(intDataBase As Integer, strTable As String, intFromDataBase As Integer, strFromTable As String) As Boolean
        ' Copies only the indexes, into a table that already exists in slot intDataBase; the table
        ' is looked up by name each time. Each index is appended to the saved table as soon as its
        ' fields are in place. If an append fails, the indexes copied before it stay and the error
        ' is rethrown.
        Try
            Dim dao_index1 As DAO.Index
            Dim dao_index2 As DAO.Index
            Dim daoIdxFld1 As DAO.Field
            Dim daoIdxFld2 As DAO.Field
            For Each dao_index1 In dao_db(intFromDataBase).TableDefs(strFromTable).Indexes
                dao_index2 = dao_db(intDataBase).TableDefs(strTable).CreateIndex(dao_index1.Name)
                For Each daoIdxFld1 In dao_index1.Fields
                    daoIdxFld2 = dao_index2.CreateField(daoIdxFld1.Name _
                                                        , Reflection.Missing.Value _
                                                        , Reflection.Missing.Value)
                    dao_index2.Primary = dao_index1.Primary
                    dao_index2.Required = dao_index1.Required
                    dao_index2.Unique = dao_index1.Unique
                    dao_index2.IgnoreNulls = dao_index1.IgnoreNulls

                    'ALINKEDコンバート対応(2014/5/9)
                    dao_index2.Fields.Append(daoIdxFld2)
                Next
                dao_db(intDataBase).TableDefs(strTable).Indexes.Append(dao_index2)
            Next

            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Appends the pending index to the pending TableDef, then releases it and clears dao_index.
    ''' The Indexes_ properties cannot be used again until the next CreateIndex.
    ''' </summary>
    Public Sub Append_Indexes()
        Try
            dao_tabledef.Indexes.Append(dao_index)
            ReleaseObject(dao_index)
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the named index from an existing table in the database slot.
    ''' </summary>
    Public Sub Delete_Indexes(ByVal intDataBase As Integer, ByVal strTable As String, ByVal strIndex As String)
        Try
            dao_db(intDataBase).TableDefs(strTable).Indexes.Delete(strIndex)
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' The Indexes_ properties read and write the pending dao_index, so they work only between
    ''' CreateIndex and Append_Indexes. Set Primary, Unique, Required and IgnoreNulls before
    ''' Append_Indexes clears the index.
    ''' </summary>
    Public Property Indexes_Name() As String
        Get
            Return dao_index.Name
        End Get
        Set(ByVal value As String)
            dao_index.Name = value
        End Set
    End Property
    Public Property Indexes_Primary() As Boolean
        Get
            Return dao_index.Primary
        End Get
        Set(ByVal value As Boolean)
            dao_index.Primary = value
        End Set
    End Property
    Public Property Indexes_Required() As Boolean
        Get
            Return dao_index.Required
        End Get
        Set(ByVal value As Boolean)
            dao_index.Required = value
        End Set
    End Property
    Public Property Indexes_Unique() As Boolean
        Get
            Return dao_index.Unique
        End Get
        Set(ByVal value As Boolean)
            dao_index.Unique = value
        End Set
    End Property
    Public Property Indexes_IgnoreNulls() As Boolean
        Get
            Return dao_index.IgnoreNulls
        End Get
        Set(ByVal value As Boolean)
            dao_index.IgnoreNulls = value
        End Set
    End Property
#End Region

#Region "DAOFields_cls"
    ''' <summary>
    ''' Gives read-only access to a saved table's live Fields collection and TableDef, looked up by
    ''' name in the database slot on every call.
    ''' </summary>
    Public ReadOnly Property TableDefs_Fields(ByVal intDatabase As Integer,
                                        ByVal strTable As String) As DAO.Fields
        Get
            Return dao_db(intDatabase).TableDefs(strTable).Fields
        End Get
    End Property
    Public ReadOnly Property TableDefs_TableDef(ByVal intDatabase As Integer _
                                              , ByVal strTable As String) As DAO.TableDef
        Get
            Return dao_db(intDatabase).TableDefs(strTable)
        End Get
    End Property

    Public Property TableDefs_Name(ByVal intDatabase As Integer,
                                              ByVal strTable As String) As String
        Get
            Return dao_db(intDatabase).TableDefs(strTable).Name
        End Get
        Set(ByVal value As String)
            dao_db(intDatabase).TableDefs(strTable).Name = value
        End Set
    End Property

    Public Function CreateField(ByVal strField As String _
                                , Optional ByVal objType As Object = Nothing _
                                , Optional ByVal objSize As Object = Nothing) As Boolean
        ' Creates a field on the pending TableDef and keeps it in dao_field; an omitted type or
        ' size becomes Type.Missing. Fields_AllowZeroLength then acts on this field until
        ' Append_Fields adds it to the table.
        Try
            If objType Is Nothing Then objType = Type.Missing
            If objSize Is Nothing Then objSize = Type.Missing

            '　引数のField名(strField)に対応するFieldを作成しdao_fieldに設定
            dao_field = dao_tabledef.CreateField(strField, objType, objSize)
            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Function


    ''' <summary>
    ''' Works only on the pending dao_field. After Append_Fields has cleared it, this property
    ''' raises NullReferenceException.
    ''' </summary>
    Public Property Fields_AllowZeroLength() As Boolean
        Get
            'レイアウトからTableDefを作成していく途中は使用しない
            'レイアウトにTableDefが完成し、getでTableDefから値を取得する場合のみAccessManagerで使用
            Return dao_field.AllowZeroLength
        End Get
        Set(ByVal value As Boolean)
            dao_field.AllowZeroLength = value
        End Set
    End Property

    'TableDef集合への追加を確実にするため、TableDefに対してApprendを追加
    Public Sub Append_Fields()
        ' Appends the pending field to the pending TableDef, then releases it. Each CreateField
        ' must be followed by one Append_Fields before the next field starts; otherwise the
        ' earlier field is replaced and never appended.
        Try
            dao_tabledef.Fields.Append(dao_field)
            ReleaseObject(dao_field)
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' Deletes a field from a saved table, looked up by table and field name.
    ''' </summary>
    Public Sub Delete_Fields(ByVal intDataBase As Integer, ByVal strTable As String, ByVal strField As String)
        Try
            dao_db(intDataBase).TableDefs(strTable).Fields.Delete(strField)
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' The TableDefs_Fields_ properties work on a saved table and look up table and field by name
    ''' on every call. The Fields_ properties, by contrast, use the pending field.
    ''' </summary>
    Public Property TableDefs_Fields_Name(ByVal intDatabase As Integer, ByVal strTable As String, ByVal strField As String) As String
        Get
            Return dao_db(intDatabase).TableDefs(strTable).Fields(strField).Name
        End Get
        Set(ByVal value As String)
            dao_db(intDatabase).TableDefs(strTable).Fields(strField).Name = value
        End Set
    End Property

    Public Property TableDefs_Fields_Size(ByVal intDatabase As Integer, ByVal strTable As String, ByVal strField As String) As Integer
        Get
            Return dao_db(intDatabase).TableDefs(strTable).Fields(strField).Size

        End Get
        Set(ByVal value As Integer)
            dao_db(intDatabase).TableDefs(strTable).Fields(strField).Size = value

        End Set
    End Property
    Public ReadOnly Property TableDefs_Fields_Type(ByVal intDatabase As Integer, ByVal strTable As String, ByVal strField As String) As Short
        Get
            Return dao_db(intDatabase).TableDefs(strTable).Fields(strField).Type
        End Get
    End Property
    Public Property TableDefs_Fields_AllowZeroLength(ByVal intDatabase As Integer, ByVal strTable As String, ByVal strField As String) As Boolean
        Get
            Return dao_db(intDatabase).TableDefs(strTable).Fields(strField).AllowZeroLength
        End Get
        Set(ByVal value As Boolean)
            dao_db(intDatabase).TableDefs(strTable).Fields(strField).AllowZeroLength = value

        End Set
    End Property
    Public Property TableDefs_Fields_Required(ByVal intDatabase As Integer, ByVal strTable As String, ByVal strField As String) As Boolean
        Get
            Return dao_db(intDatabase).TableDefs(strTable).Fields(strField).Required
        End Get
        Set(ByVal value As Boolean)
            dao_db(intDatabase).TableDefs(strTable).Fields(strField).Required = value

        End Set
    End Property
    Public ReadOnly Property TableDefs_Fields_DefaultValue(ByVal intDatabase As Integer, ByVal strTable As String, ByVal strField As String) As Object
        Get
            Return dao_db(intDatabase).TableDefs(strTable).Fields(strField).DefaultValue
        End Get
    End Property
#End Region

#Region "DAOProperty_Cls"
    ''' <summary>
    ''' Returns the table's Properties collection, which includes user-defined ones such as
    ''' Description once they are appended.
    ''' </summary>
    Public ReadOnly Property TableDefs_Properties(ByVal intDatabase As Integer,
                                                  ByVal strTable As String) As DAO.Properties
        Get
            Return dao_db(intDatabase).TableDefs(strTable).Properties
        End Get
    End Property

    ''' <summary>
    ''' Reads a table property by name. An unknown name raises a DAO error, and this function has no
    ''' handler, so the error reaches the caller without being logged.
    ''' </summary>
    Public Function TableDefs_Property_GetValue(ByVal intDatabase As Integer,
                                  ByVal strTable As String,
                                  ByVal strProperty As String) As Object
        Return dao_db(intDatabase).TableDefs(strTable).Properties(strProperty).Value
    End Function

    ''' <summary>
    ''' objValue is taken ByRef but only read; the new value is written to the named property of the
    ''' saved table.
    ''' </summary>
    Public Function TableDefs_Property_SetValue(ByVal intDatabase As Integer _
                                              , ByVal strTable As String _
                                              , ByVal strProperty As String _
                                              , ByRef objValue As Object) As Boolean
        Try
            dao_db(intDatabase).TableDefs(strTable).Properties(strProperty).Value = objValue
            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Function

    Public Function CreateProperty(ByVal intDatabase As Integer _
                                 , ByVal strTable As String _
                                 , ByVal strProperty As String _
                                 , Optional ByVal objType As Object = Nothing _
                                 , Optional ByVal objValue As Object = Nothing _
                                 , Optional ByVal objDDL As Object = Nothing) As Boolean
        ' Creates a property on a saved table and keeps it in dao_property until Append_Properties
        ' adds it; an omitted type, value or DDL flag becomes Type.Missing. For example,
        ' CreateProperty(0, "T", "Description", dbText, "Orders") followed by Append_Properties(0,
        ' "T") gives table T the Description "Orders".
        Try
            If objType Is Nothing Then objType = Type.Missing
            If objValue Is Nothing Then objValue = Type.Missing
            If objDDL Is Nothing Then objDDL = Type.Missing
            '　引数のField名に対応するPropertyを作成しdao_propertyに設定
            dao_property = dao_db(intDatabase).TableDefs(strTable).CreateProperty(strProperty _
                                                       , objType _
                                                       , objValue _
                                                       , objDDL)
            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Function

    'Tabledef集合への追加を確実にするため、TableDef_Propertyに対してApprendを追加｣【CreateTableDefへ】
    Public Sub Append_Properties(ByVal intDatabase As Integer, ByVal strTable As String)
        ' Appends the pending property to the named table, then releases it and clears
        ' dao_property. Appending a name the table already has raises a DAO error, which is logged
        ' and rethrown.
        Try
            dao_db(intDatabase).TableDefs(strTable).Properties.Append(dao_property)
            ReleaseObject(dao_property)
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Removes a property from a saved table by name.
    ''' </summary>
    Public Sub Delete_Properties(ByVal intDataBase As Integer, ByVal strTable As String, ByVal strName As String)
        Try
            dao_db(intDataBase).TableDefs(strTable).Properties.Delete(strName)
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Sub

#End Region

#Region "DAOQueryDef_cls"
    Public ReadOnly Property Database_QueryDefs(ByVal intDatabase As Integer) As DAO.QueryDefs
        Get
            Return dao_db(intDatabase).QueryDefs
        End Get
    End Property

    Public Function Exists_QueryDef(ByVal intDatabase As Integer,
                                    ByVal strQueryName As String) As Boolean
        ' Walks the QueryDefs collection and returns True at the first name equal to strQueryName.
        ' It returns False when nothing matches or the collection is empty.
        Try
            For Each objTmp In dao_db(intDatabase).QueryDefs
                If objTmp.Name = strQueryName Then
                    Return True
                End If
            Next
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try

        Return False
    End Function

    Public Function CreateQueryDef(ByVal intDataBase As Integer _
                                 , ByVal strQuery As String _
                                 , Optional ByVal objSQLText As Object = Nothing) As Boolean
        ' When given a name, DAO saves the new QueryDef in the database's QueryDefs at once; the
        ' object is also kept in dao_querydef. An omitted SQL text becomes Type.Missing.
        Try
            If objSQLText Is Nothing Then objSQLText = Type.Missing
            '　引数のQuery名に対してQueryDefを作成しdao_querydefに設定
            dao_querydef = dao_db(intDataBase).CreateQueryDef(strQuery _
                                                            , objSQLText)
            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Deletes a saved query from the database slot by name.
    ''' </summary>
    Public Sub Delete_QueryDef(ByVal intDataBase As Integer, ByVal strQuery As String)
        Try
            dao_db(intDataBase).QueryDefs.Delete(strQuery)

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Sub

    Public ReadOnly Property QueryDefs_RecordCount(ByVal intDatabase As Integer, ByVal strQuery As String) As Integer
        Get
            Dim daoRs As DAO.Recordset

            ' Opens the query as a snapshot only to count its rows. DAO's RecordCount counts only
            ' rows already visited, so MoveLast runs first. An empty result starts at EOF and
            ' skips MoveLast, giving 0. For example, a query returning 250 rows reports 250, not
            ' just the rows visited. The snapshot is closed before returning.
            daoRs = dao_db(intDatabase).QueryDefs(strQuery).OpenRecordset( _
                                                    DAO.RecordsetTypeEnum.dbOpenSnapshot _
                                                  , Reflection.Missing.Value _
                                                  , Reflection.Missing.Value _
                                                    )
            If Not daoRs.EOF Then daoRs.MoveLast()
            Dim re As Integer = daoRs.RecordCount

            daoRs.Close()
            daoRs = Nothing

            Return re
        End Get
    End Property


#End Region

#Region "DaoRecordset_Cls"
    ''' <summary>
    ''' Returns the Containers collection of the database slot.
    ''' </summary>
    Public ReadOnly Property Database_Containers(ByVal intDatabase As Integer) As DAO.Containers
        Get
            Return dao_db(intDatabase).Containers
        End Get
    End Property

    Public Function OpenRecordset(ByVal intRecordset As Integer _
                                , ByVal intDatabase As Integer _
                                , ByVal strRecordset As String _
                                , Optional ByVal objType As Object = Nothing _
                                , Optional ByVal objOptions As Object = Nothing _
                                , Optional ByVal objLockEdit As Object = Nothing _
                                  ) As Boolean
        Try
            ' When _blnデバッグ is True, each open and each close appends a line with a millisecond
            ' timestamp and the slot number to gi.dll.log in the current working directory.
            If _blnデバッグ Then
                System.IO.File.AppendAllText("gi.dll.log", DateAndTime.Now.ToString("yyyy/MM/dd HH:mm:ss:") & DateAndTime.Now.Millisecond & vbTab & "OpenRecordset" & vbTab & intRecordset.ToString & vbTab & strRecordset & Environment.NewLine)
            End If

            ' Under late binding an omitted type (Nothing) compares equal to 0, so it takes this
            ' branch along with dbOpenTable. Here, and for dbOpenForwardOnly, all three arguments
            ' become Type.Missing, so DAO picks its default type, options and locking, and any
            ' options the caller passed are dropped. Other types keep the caller's options and
            ' lock setting.
            If (objType = DAO.RecordsetTypeEnum.dbOpenTable) _
                Or (objType = 0) Then
                objType = Type.Missing
                objOptions = Type.Missing
                objLockEdit = Type.Missing
            ElseIf objType = DAO.RecordsetTypeEnum.dbOpenForwardOnly Then
                objType = Type.Missing
                objOptions = Type.Missing
                objLockEdit = Type.Missing
            Else
                '　上記以外（上記設定済み以外に手動変更している場合）
                If (objType Is Nothing And objOptions Is Nothing And objLockEdit Is Nothing) Then
                    objType = Type.Missing
                    objOptions = Type.Missing
                    objLockEdit = Type.Missing
                End If
            End If

            ' After the type branch, any remaining Nothing becomes Type.Missing, and a lock value
            ' of 0 is treated as omitted as well.
            If objOptions Is Nothing Then objOptions = Type.Missing
            If objLockEdit Is Nothing Then objLockEdit = Type.Missing
            If objLockEdit IsNot Nothing Then
                If objLockEdit Is Type.Missing Then
                ElseIf objLockEdit = 0 Then
                    objLockEdit = Type.Missing
                End If
            End If

            ' The slot's field cache is cleared before opening, so cached Field objects of the
            ' previous recordset are never read against the new one.
            removeDao_field構造体(intRecordset)
            ' The new recordset is opened before the old one is closed, so if opening fails, the
            ' exception leaves the slot's current recordset open and tracked. Only after success
            ' is the old one closed and the slot and its two entries pointed at the new recordset.
            Dim daoNewRs As DAO.Recordset = dao_db(intDatabase).OpenRecordset(strRecordset _
                                                            , objType _
                                                            , objOptions _
                                                            , objLockEdit)
            Close_Recordset(intRecordset)
            dao_rs(intRecordset) = daoNewRs
            ' Assignment through the indexer adds the entry or replaces it, so reopening a slot
            ' needs no ContainsKey check.
            dao_recordset_database(intRecordset.ToString) = intDatabase.ToString
            dao_recordset_name(intRecordset.ToString) = daoNewRs.Name

            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Function

    '2016/4/6追加
    Public Sub Close_Recordset(ByVal intRecordset As Integer)
        Try
            If _blnデバッグ Then
                System.IO.File.AppendAllText("gi.dll.log", DateAndTime.Now.ToString("yyyy/MM/dd HH:mm:ss:") & DateAndTime.Now.Millisecond & vbTab & "Close_Recordset" & vbTab & intRecordset.ToString & Environment.NewLine)
            End If

            ' An empty slot skips Close. ReleaseObject, both Remove calls and the cache removal
            ' all accept a missing entry, so closing a slot a second time does nothing.
            If dao_rs(intRecordset) IsNot Nothing Then dao_rs(intRecordset).Close()
            ReleaseObject(dao_rs(intRecordset))
            dao_recordset_database.Remove(intRecordset.ToString)
            dao_recordset_name.Remove(intRecordset.ToString)
            removeDao_field構造体(intRecordset)
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try

    End Sub
    Public ReadOnly Property Recordset_Type(ByVal intRecordset As Integer) As Short
        Get
            Return dao_rs(intRecordset).Type
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing for an empty slot. The timing logs in Seek, Update and Delete use it for the
    ''' recordset name.
    ''' </summary>
    Public ReadOnly Property Recordset_Name(ByVal intRecordset As Integer) As String
        Get
            If dao_rs(intRecordset) Is Nothing Then Return Nothing
            Return dao_rs(intRecordset).Name
        End Get
    End Property

    Public Property Recordset_Index(ByVal intRecordset As Integer) As String
        Get
            Return dao_rs(intRecordset).Index
        End Get
        Set(ByVal value As String)
            ' A message box shows the slot number and stack trace, and the error is then
            ' rethrown to the caller.
            Try
                dao_rs(intRecordset).Index = value
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show(intRecordset & " " & ex.StackTrace.ToString)
                Throw
            End Try
        End Set
    End Property

    Public ReadOnly Property Recordset_NoMatch(ByVal intRecordset As Integer) As Boolean
        Get
            Return dao_rs(intRecordset).NoMatch
        End Get
    End Property

    Public ReadOnly Property Recordset_BOF(ByVal intRecordset As Integer) As Boolean
        Get
            Return dao_rs(intRecordset).BOF
        End Get
    End Property

    Public ReadOnly Property Recordset_EOF(ByVal intRecordset As Integer) As Boolean
        Get
            ' An empty slot reports False rather than raising an error.
            If dao_rs(intRecordset) Is Nothing Then Return False
            Return dao_rs(intRecordset).EOF
        End Get
    End Property

    Public ReadOnly Property Recordset_LastModified(ByVal intRecordset As Integer) As Array
        Get
            Return dao_rs(intRecordset).LastModified
        End Get
    End Property

    ''' <summary>
    ''' Returns DAO's RecordCount unchanged. For dynaset and snapshot recordsets that counts only
    ''' the rows visited so far, whereas QueryDefs_RecordCount moves to the last row first.
    ''' </summary>
    Public ReadOnly Property Recordset_RecordCount(ByVal intRecordset As Integer) As Integer
        Get
            Return dao_rs(intRecordset).RecordCount
        End Get
    End Property

    ''' <summary>
    ''' Reports no rows when RecordCount is 0 or less, or when the recordset is at both BOF and EOF.
    ''' For example, an empty recordset has count 0 and gives False. One positioned on a row has a
    ''' count of at least 1 and is not at BOF and EOF together, so it gives True without counting
    ''' every row.
    ''' </summary>
    Public Function Recordset_RecordExists(intRecordset As Integer) As Boolean
        If dao_rs(intRecordset).RecordCount <= 0 _
            OrElse (dao_rs(intRecordset).BOF And dao_rs(intRecordset).EOF) Then
            Return False
        Else
            Return True
        End If
    End Function

    Public ReadOnly Property Recordset_Bookmark(ByVal intRecordset As Integer) As Array
        Get
            Return dao_rs(intRecordset).Bookmark
        End Get
    End Property

    'Recordset内の項目名称と長さ　※ Recordset_Fields_Name と同じ
    Public ReadOnly Property Recordset_Fields(ByVal intRecordset As Integer) As Collections.Generic.List(Of gi.Models.dbTableDef)
        Get
            ' Returns the name, DAO type code and size of each field of the recordset, in
            ' collection order.
            Dim lstRet As New System.Collections.Generic.List(Of gi.Models.dbTableDef)
            For Each objTmp In dao_rs(intRecordset).Fields
                Dim appTmp As New gi.Models.dbTableDef(objTmp.Name)
                appTmp.Type = objTmp.Type
                appTmp.Size = objTmp.Size
                lstRet.Add(appTmp)
            Next
            Return lstRet
        End Get
    End Property

    Public ReadOnly Property Recordset_Fields2(ByVal intRecordset As Integer) As DAO.Fields
        Get
            Return dao_rs(intRecordset).Fields
        End Get
    End Property

    Public ReadOnly Property Recordset_Fields_FieldSize(ByVal intRecordset As Integer, ByVal strField As String) As Integer
        Get
            ' FieldSize is the size of the data actually stored in a memo or binary field, while
            ' Size is the defined maximum.
            Return dao_rs(intRecordset).Fields(strField).FieldSize
        End Get
    End Property
    Public Property Recordset_Fields_Size(ByVal intRecordset As Integer, ByVal strField As String) As Integer
        Get
            Return dao_rs(intRecordset).Fields(strField).Size
        End Get
        Set(ByVal value As Integer)
            dao_rs(intRecordset).Fields(strField).Size = value
        End Set
    End Property
    Public ReadOnly Property Recordset_Fields_Type(ByVal intRecordset As Integer, ByVal strField As String) As Short
        Get
            Return dao_rs(intRecordset).Fields(strField).Type
        End Get
    End Property
    Public Function Recordset_Field_GetValue_String(intRecordset As Integer, strField As String) As String
    End Function

    ''' <summary>
    ''' Looks the field up through the recordset's Fields collection on every call, with no cache.
    ''' </summary>
    Public Function Recordset_Field_GetValue_OLD(ByVal intRecordset As Integer, ByVal strField As String) As Object
        Try
            Dim dao_fields As DAO.Fields
            dao_fields = dao_rs(intRecordset).Fields
            Return dao_fields(strField).Value
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Reads through the field cache. On failure the error is logged and shown but not rethrown, so
    ''' the function ends without a Return and hands Nothing to the caller.
    ''' </summary>
    Public Function Recordset_Field_GetValue(ByVal intRecordset As Integer, ByVal strField As String) As Object
        Try
            Return (getDao_field構造体(intRecordset, strField)).Value
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
        End Try
    End Function
    Private Function getDao_field構造体(intRecordset As Integer _
                                   , strField As String) As DAO.Field
        ' The key is the field name, a comma and the slot number, e.g. "PRICE,12". A hit returns
        ' the cached Field, which reads the value of the recordset's current record each time. A
        ' miss looks the field up on the recordset and caches it.
        Dim re As DAO.Field = Nothing
        If dicDao_field構造体.TryGetValue(strField & "," & intRecordset.ToString, re) Then
            Return re
        Else
            re = dao_rs(intRecordset).Fields(strField)
            If re Is Nothing Then
                Return re
            Else
                dicDao_field構造体.Add(strField & "," & intRecordset.ToString, re)
                Return re
            End If
        End If
    End Function


    Private Function removeDao_field構造体(intRecordset As Integer) As Boolean
        Dim re As Boolean
        Dim strTarget As Integer = intRecordset
        Dim currPos As Integer = -1
        Dim scrollVal As Integer = -1

        ' 条件に合うレコードを抽出　→　キー、値へ変換　→　辞書作成
        Dim query = dicDao_field構造体 _
                     .Where(Function(x) x.Key.Split(CChar(","))(1) = strTarget.ToString) _
                     .ToDictionary(Function(x) x.Key _
                                   , Function(x) x.Value _
                                   )
        For Each kvp As KeyValuePair(Of String, DAO.Field) In query
            dicDao_field構造体.Remove(kvp.Key)
        Next

        re = True
        Return re
    End Function
    ''' <summary>
    ''' Groups a recordset slot, a field name and its DAO Field; lstDao_field構造体 holds a list of
    ''' these.
    ''' </summary>
    Public Structure dao_field構造体
        Dim intRecordset As Integer
        Dim fieldName As String
        Dim daoField As DAO.Field
    End Structure
    Public Function Recordset_Field_SetValue(ByVal intRecordset As Integer, ByVal strField As String, ByRef objValue As Object) As Boolean
        Try
            ' Writes through the same field cache as Recordset_Field_GetValue. DAO accepts the
            ' value only while the recordset is in AddNew or Edit, and Update_Recordset saves it.
            Dim daoField As DAO.Field = getDao_field構造体(intRecordset, strField)
            daoField.Value = objValue
            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Function

    Public Sub Seek_Recordset(ByVal intRecordset As Integer _
                            , ByVal strComparison As String _
                            , ByVal objKey1 As Object _
                            , Optional ByVal objKey2 As Object = Nothing _
                            , Optional ByVal objKey3 As Object = Nothing _
                            , Optional ByVal objKey4 As Object = Nothing _
                            , Optional ByVal objKey5 As Object = Nothing _
                            , Optional ByVal objKey6 As Object = Nothing _
                            , Optional ByVal objKey7 As Object = Nothing _
                            , Optional ByVal objKey8 As Object = Nothing _
                            , Optional ByVal objKey9 As Object = Nothing _
                            , Optional ByVal objKey10 As Object = Nothing _
                            , Optional ByVal objKey11 As Object = Nothing _
                            , Optional ByVal objKey12 As Object = Nothing _
                            , Optional ByVal objKey13 As Object = Nothing)
        Try
            Dim dtm開始 As DateTime = DateTime.Now
            ' A Long first key is narrowed to Integer before the call. A value outside the Integer
            ' range, such as 5000000000, makes CInt throw OverflowException, which is logged and
            ' rethrown. The other keys are passed unchanged.
            If TypeOf objKey1 Is Long Then
                objKey1 = CInt(objKey1)
            End If
            ' Unused keys become Type.Missing, so Seek receives only as many key values as the
            ' caller supplied, one for each field of the current index.
            If objKey2 Is Nothing Then objKey2 = Type.Missing
            If objKey3 Is Nothing Then objKey3 = Type.Missing
            If objKey4 Is Nothing Then objKey4 = Type.Missing
            If objKey5 Is Nothing Then objKey5 = Type.Missing
            If objKey6 Is Nothing Then objKey6 = Type.Missing
            If objKey7 Is Nothing Then objKey7 = Type.Missing
            If objKey8 Is Nothing Then objKey8 = Type.Missing
            If objKey9 Is Nothing Then objKey9 = Type.Missing
            If objKey10 Is Nothing Then objKey10 = Type.Missing
            If objKey11 Is Nothing Then objKey11 = Type.Missing
            If objKey12 Is Nothing Then objKey12 = Type.Missing
            If objKey13 Is Nothing Then objKey13 = Type.Missing

            ' Seek needs a table-type recordset whose Index has been set through Recordset_Index.
            ' Whether a row was found is read afterwards through Recordset_NoMatch.
            dao_rs(intRecordset).Seek(strComparison _
                                       , objKey1 _
                                       , objKey2 _
                                       , objKey3 _
                                       , objKey4 _
                                       , objKey5 _
                                       , objKey6 _
                                       , objKey7 _
                                       , objKey8 _
                                       , objKey9 _
                                       , objKey10 _
                                       , objKey11 _
                                       , objKey12 _
                                       , objKey13 _
                                       )

            ' When bln実行結果検証ログ書き出し is True, a tab-separated line is appended to Access実行結果ログ.txt
            ' in the current working directory. It holds the elapsed milliseconds, the operation,
            ' the recordset name, the index, the comparison and the first key. Update and Delete
            ' write similar lines.
            If Me.bln実行結果検証ログ書き出し Then
                Dim dtm間隔 As TimeSpan = DateTime.Now - dtm開始
                System.IO.File.AppendAllText("Access実行結果ログ.txt", vbCrLf & dtm間隔.TotalMilliseconds & vbTab & "Seek" & vbTab & Me.Recordset_Name(intRecordset) & vbTab & Me.Recordset_Index(intRecordset) & vbTab & strComparison & vbTab & objKey1)
            End If
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Sub

    Public Sub MoveFirst_Recordset(ByVal intRecordset As Integer)
        Try
            dao_rs(intRecordset).MoveFirst()
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Sub

    Public Sub MoveLast_Recordset(ByVal intRecordset As Integer)
        Try
            dao_rs(intRecordset).MoveLast()

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Sub

    Public Sub MoveNext_Recordset(ByVal intRecordset As Integer)
        Try
            ' MoveNext past the last row leaves the recordset at EOF. A further MoveNext raises a
            ' DAO error, which is logged and rethrown.
            dao_rs(intRecordset).MoveNext()
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Sub

    Public Sub MovePrevious_Recordset(ByVal intRecordset As Integer)
        Try
            dao_rs(intRecordset).MovePrevious()
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Sub

    Public Sub FindFirst_Recordset(ByVal intRecordset As Integer, ByVal strCriterria As String)
        Try
            ' The criteria string is written like a WHERE clause without the keyword, e.g. "CODE =
            ' 'A1'". A miss is reported through Recordset_NoMatch, not by an exception.
            dao_rs(intRecordset).FindFirst(strCriterria)
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Sub

    Public Sub AddNew_Recordset(ByVal intRecordset As Integer)
        Try
            ' Starts a new record in the copy buffer. Values set with Recordset_Field_SetValue are
            ' written only when Update_Recordset runs.
            dao_rs(intRecordset).AddNew()

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try

    End Sub

    Public Sub Edit_Recordset(ByVal intRecordset As Integer)
        Try
            ' Copies the current record into the buffer for changes, which Update_Recordset then
            ' saves.
            dao_rs(intRecordset).Edit()
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Sub

    Public ReadOnly Property Recordset_Updatable(ByVal intRecordset As Integer) As Boolean
        Get
            Return dao_rs(intRecordset).Updatable
        End Get
    End Property

    Public Sub Update_Recordset(ByVal intRecordset As Integer _
                                , Optional ByVal intUpdateType As Integer = 1 _
                                , Optional ByVal blnForce As Boolean = False)
        Try
            Dim dtm開始 As DateTime = DateTime.Now
            ' intUpdateType 1 is DAO's dbUpdateRegular, and blnForce False keeps DAO's normal
            ' conflict check; both are passed straight to Update.
            dao_rs(intRecordset).Update(intUpdateType, blnForce)

            If Me.bln実行結果検証ログ書き出し Then
                Dim dtm間隔 As TimeSpan = DateTime.Now - dtm開始
                System.IO.File.AppendAllText("Access実行結果ログ.txt", vbCrLf & dtm間隔.TotalMilliseconds & vbTab & "Update" & vbTab & Me.Recordset_Name(intRecordset) & vbTab & Me.Recordset_Index(intRecordset))
            End If
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Sub

    Public Sub Delete_Recordset(ByVal intRecordset As Integer)
        Try
            Dim dtm開始 As DateTime = DateTime.Now
            ' Deletes the current record. The recordset stays on the deleted position until the
            ' next Move.
            dao_rs(intRecordset).Delete()

            If Me.bln実行結果検証ログ書き出し Then
                Dim dtm間隔 As TimeSpan = DateTime.Now - dtm開始
                System.IO.File.AppendAllText("Access実行結果ログ.txt", vbCrLf & dtm間隔.TotalMilliseconds & vbTab & "Delete" & vbTab & Me.Recordset_Name(intRecordset))
            End If
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Releases a COM object's runtime-callable wrapper and, through ByRef, sets the caller's
    ''' variable to Nothing, which is how the fields and slots passed in are cleared. With force
    ''' True the wrapper is released completely; every call here uses the default False. Non-COM
    ''' objects are only set to Nothing, and Nothing input does nothing.
    ''' </summary>
    Private Sub ReleaseObject(Of T)(ByRef o As T, Optional ByVal force As Boolean = False)
        If Not (o Is Nothing) Then
            If (Runtime.InteropServices.Marshal.IsComObject(o)) Then
                If force Then
                    Runtime.InteropServices.Marshal.FinalReleaseComObject(o)
                Else
                    Runtime.InteropServices.Marshal.ReleaseComObject(o)
                End If
            End If
            o = Nothing
        End If
    End Sub
#End Region

End Class
