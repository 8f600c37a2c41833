Namespace t_0040_DataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class t_0040TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Created on first use through the Adapter property. It holds the table mapping and the
        ''' insert, update and delete commands, while Fill and FillBy swap its SelectCommand.
        ''' Declaring it WithEvents lets its events be handled with Handles clauses.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' Built lazily by InitConnection from the databaseConnectionString setting, or replaced
        ''' through the Connection setter, which also moves the commands onto it.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' The setter below only stores this value and hands it to the commands. It never begins,
        ''' commits or rolls the transaction back.
        ''' </summary>
        Private _transaction As Global.System.Data.OleDb.OleDbTransaction
        
        ''' <summary>
        ''' Holds the two SELECT commands built by InitCommandCollection. Index 0 reads the whole
        ''' table and index 1 reads one key group; Fill and FillBy pick one of them as the adapter's
        ''' SelectCommand.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            ' True makes each Fill or FillBy replace the table's rows instead of appending to
            ' them.
            Me.ClearBeforeFill = true
        End Sub
        
        ''' <summary>
        ''' Builds the adapter on first read. InitAdapter in turn reads Connection, so the first
        ''' Adapter access may also create the connection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' InitAdapter always assigns a new adapter, so this property never returns
                ' Nothing.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        ''' <summary>
        ''' Friend, so only code in this assembly can read or replace the connection that every
        ''' command of this adapter shares.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                ' The first read builds a connection from the settings. Later reads return that
                ' same object until the setter replaces it.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The field is set before Adapter and CommandCollection are read below. If either
                ' is still unbuilt, its Init method reads Connection and so picks up the new value
                ' instead of creating a connection from the settings.
                Me._connection = value
                ' Reading Adapter builds it if needed. InitAdapter sets all three commands, so
                ' after a fresh build these checks pass.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                ' The SELECT commands are moved onto the same connection, so Fill and FillBy read
                ' through the connection that is used for saving.
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        ''' <summary>
        ''' Setting this enlists each command of the adapter in the given transaction. OleDb
        ''' requires that transaction to belong to the connection the commands run on, and the
        ''' Connection setter keeps that connection common to all of them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Transaction() As Global.System.Data.OleDb.OleDbTransaction
            Get
                Return Me._transaction
            End Get
            Set
                ' The same value is copied to each command, so setting Nothing takes all of them
                ' out of the transaction again.
                Me._transaction = value
                Dim i As Integer = 0
                ' No null check is needed here, because InitCommandCollection fills both elements
                ' and reading CommandCollection builds them if they are missing.
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                ' The Adapter getter builds the adapter when it is missing, so the Adapter Is
                ' Nothing tests always pass and only the command checks decide.
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Protected, so a derived class can reach the two SELECT commands. They are built on first
        ''' read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        ''' <summary>
        ''' True by default from the constructor. When False, Fill and FillBy add to the rows
        ''' already in the table, so two FillBy calls for different key groups leave both groups
        ''' loaded.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        ''' <summary>
        ''' Builds the adapter once. It maps the default source table to the data set table t_0040
        ''' and creates the delete, insert and update commands, all on the current Connection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            ' "Table" is the name DbDataAdapter.Fill gives the first result set, so this mapping
            ' routes the SELECT results into t_0040 of the data set.
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "t_0040"
            ' Each column maps to the data table column of the same name, sixty-one in all, listed
            ' in the same order as the SELECT, INSERT and UPDATE column lists.
            tableMapping.ColumnMappings.Add("tin000", "tin000")
            tableMapping.ColumnMappings.Add("int000", "int000")
            tableMapping.ColumnMappings.Add("tin001", "tin001")
            tableMapping.ColumnMappings.Add("int001", "int001")
            tableMapping.ColumnMappings.Add("int002", "int002")
            tableMapping.ColumnMappings.Add("tin010", "tin010")
            tableMapping.ColumnMappings.Add("tin011", "tin011")
            tableMapping.ColumnMappings.Add("tin012", "tin012")
            tableMapping.ColumnMappings.Add("tin013", "tin013")
            tableMapping.ColumnMappings.Add("tin014", "tin014")
            tableMapping.ColumnMappings.Add("tin015", "tin015")
            tableMapping.ColumnMappings.Add("mon010", "mon010")
            tableMapping.ColumnMappings.Add("mon011", "mon011")
            tableMapping.ColumnMappings.Add("mon012", "mon012")
            tableMapping.ColumnMappings.Add("mon013", "mon013")
            tableMapping.ColumnMappings.Add("mon014", "mon014")
            tableMapping.ColumnMappings.Add("mon015", "mon015")
            tableMapping.ColumnMappings.Add("mon016", "mon016")
            tableMapping.ColumnMappings.Add("mon017", "mon017")
            tableMapping.ColumnMappings.Add("mon018", "mon018")
            tableMapping.ColumnMappings.Add("mon019", "mon019")
            tableMapping.ColumnMappings.Add("dat010", "dat010")
            tableMapping.ColumnMappings.Add("dat011", "dat011")
            tableMapping.ColumnMappings.Add("dat012", "dat012")
            tableMapping.ColumnMappings.Add("dat013", "dat013")
            tableMapping.ColumnMappings.Add("dat014", "dat014")
            tableMapping.ColumnMappings.Add("sin010", "sin010")
            tableMapping.ColumnMappings.Add("sin011", "sin011")
            tableMapping.ColumnMappings.Add("sin012", "sin012")
            tableMapping.ColumnMappings.Add("sin013", "sin013")
            tableMapping.ColumnMappings.Add("sin014", "sin014")
            tableMapping.ColumnMappings.Add("int010", "int010")
            tableMapping.ColumnMappings.Add("int011", "int011")
            tableMapping.ColumnMappings.Add("int012", "int012")
            tableMapping.ColumnMappings.Add("int013", "int013")
            tableMapping.ColumnMappings.Add("int014", "int014")
            tableMapping.ColumnMappings.Add("vch010", "vch010")
            tableMapping.ColumnMappings.Add("vch011", "vch011")
            tableMapping.ColumnMappings.Add("vch012", "vch012")
            tableMapping.ColumnMappings.Add("vch013", "vch013")
            tableMapping.ColumnMappings.Add("vch014", "vch014")
            tableMapping.ColumnMappings.Add("vch015", "vch015")
            tableMapping.ColumnMappings.Add("vch016", "vch016")
            tableMapping.ColumnMappings.Add("vch017", "vch017")
            tableMapping.ColumnMappings.Add("vch018", "vch018")
            tableMapping.ColumnMappings.Add("vch019", "vch019")
            tableMapping.ColumnMappings.Add("vch020", "vch020")
            tableMapping.ColumnMappings.Add("vch021", "vch021")
            tableMapping.ColumnMappings.Add("vch022", "vch022")
            tableMapping.ColumnMappings.Add("vch023", "vch023")
            tableMapping.ColumnMappings.Add("vch024", "vch024")
            tableMapping.ColumnMappings.Add("tex010", "tex010")
            tableMapping.ColumnMappings.Add("tex011", "tex011")
            tableMapping.ColumnMappings.Add("tex012", "tex012")
            tableMapping.ColumnMappings.Add("tex013", "tex013")
            tableMapping.ColumnMappings.Add("tex014", "tex014")
            tableMapping.ColumnMappings.Add("rea010", "rea010")
            tableMapping.ColumnMappings.Add("rea011", "rea011")
            tableMapping.ColumnMappings.Add("rea012", "rea012")
            tableMapping.ColumnMappings.Add("rea013", "rea013")
            tableMapping.ColumnMappings.Add("rea014", "rea014")
            Me._adapter.TableMappings.Add(tableMapping)
            ' Rows are deleted by the five-column key tin000, int000, tin001, int001 and int002.
            ' The key values come from the row's original version, so a row whose key was edited
            ' before deletion is still found under its stored key.
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' OLE DB binds the ? markers by position, not by parameter name. The five parameters
            ' below must therefore stay in the same order as the key columns in this WHERE clause.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM t_0040 WHERE (tin000 = ?) AND (int000 = ?) AND (tin001 = ?) AND (int001 = ?) AND (int002 = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            ' The arguments are name, type, size 0, Input, precision and scale 0, source column,
            ' Original row version, no null mapping and no fixed value. At save time Update reads
            ' each value from the row's original version.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_tin000", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "tin000", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_int000", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "int000", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_tin001", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "tin001", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_int001", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "int001", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_int002", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "int002", Global.System.Data.DataRowVersion.Original, false, Nothing))
            ' Used by Update for rows in the Added state. Every column is written, key columns
            ' included, so a new row's key values come from the row itself.
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' There are sixty-one columns and sixty-one markers, and the Nth marker takes the Nth
            ' parameter added below. For example, the sixth ? receives tin010 and the twelfth
            ' receives mon010.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO t_0040 (tin000, int000, tin001, int001, int002, tin010, tin011, tin012, tin013, tin014, tin015, mon010, mon011, mon012, mon013, mon014, mon015, mon016, mon017, mon018, mon019, dat010, dat011, dat012, dat013, dat014, sin010, sin011, sin012, sin013, sin014, int010, int011, int012, int013, int014, vch010, vch011, vch012, vch013, vch014, vch015, vch016, vch017, vch018, vch019, vch020, vch021, vch022, vch023, vch024, tex010, tex011, tex012, tex013, tex014, rea010, rea011, rea012, rea013, rea014) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' This shorter constructor binds to the Current row version, so inserts write the
            ' values as edited.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tin000", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "tin000"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("int000", Global.System.Data.OleDb.OleDbType.[Integer], 0, "int000"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tin001", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "tin001"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("int001", Global.System.Data.OleDb.OleDbType.[Integer], 0, "int001"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("int002", Global.System.Data.OleDb.OleDbType.[Integer], 0, "int002"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tin010", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "tin010"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tin011", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "tin011"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tin012", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "tin012"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tin013", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "tin013"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tin014", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "tin014"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tin015", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "tin015"))
            ' Columns with the mon prefix go as Currency, dat as Date, sin as SmallInt, vch and
            ' tex as VarWChar and rea as Single. The tin and int key columns use UnsignedTinyInt
            ' and Integer, matching the Byte and Integer arguments of FillBy.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mon010", Global.System.Data.OleDb.OleDbType.Currency, 0, "mon010"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mon011", Global.System.Data.OleDb.OleDbType.Currency, 0, "mon011"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mon012", Global.System.Data.OleDb.OleDbType.Currency, 0, "mon012"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mon013", Global.System.Data.OleDb.OleDbType.Currency, 0, "mon013"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mon014", Global.System.Data.OleDb.OleDbType.Currency, 0, "mon014"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mon015", Global.System.Data.OleDb.OleDbType.Currency, 0, "mon015"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mon016", Global.System.Data.OleDb.OleDbType.Currency, 0, "mon016"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mon017", Global.System.Data.OleDb.OleDbType.Currency, 0, "mon017"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mon018", Global.System.Data.OleDb.OleDbType.Currency, 0, "mon018"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mon019", Global.System.Data.OleDb.OleDbType.Currency, 0, "mon019"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("dat010", Global.System.Data.OleDb.OleDbType.[Date], 0, "dat010"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("dat011", Global.System.Data.OleDb.OleDbType.[Date], 0, "dat011"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("dat012", Global.System.Data.OleDb.OleDbType.[Date], 0, "dat012"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("dat013", Global.System.Data.OleDb.OleDbType.[Date], 0, "dat013"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("dat014", Global.System.Data.OleDb.OleDbType.[Date], 0, "dat014"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sin010", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "sin010"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sin011", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "sin011"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sin012", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "sin012"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sin013", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "sin013"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sin014", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "sin014"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("int010", Global.System.Data.OleDb.OleDbType.[Integer], 0, "int010"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("int011", Global.System.Data.OleDb.OleDbType.[Integer], 0, "int011"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("int012", Global.System.Data.OleDb.OleDbType.[Integer], 0, "int012"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("int013", Global.System.Data.OleDb.OleDbType.[Integer], 0, "int013"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("int014", Global.System.Data.OleDb.OleDbType.[Integer], 0, "int014"))
            ' A size of 0 leaves the length to the value itself, so no text is cut to a fixed
            ' width by these parameters.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vch010", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "vch010"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vch011", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "vch011"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vch012", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "vch012"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vch013", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "vch013"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vch014", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "vch014"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vch015", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "vch015"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vch016", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "vch016"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vch017", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "vch017"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vch018", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "vch018"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vch019", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "vch019"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vch020", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "vch020"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vch021", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "vch021"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vch022", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "vch022"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vch023", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "vch023"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vch024", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "vch024"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tex010", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "tex010"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tex011", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "tex011"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tex012", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "tex012"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tex013", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "tex013"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tex014", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "tex014"))
            ' Single keeps only about seven significant digits, so a value with more digits is
            ' rounded when it is written.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("rea010", Global.System.Data.OleDb.OleDbType.[Single], 0, "rea010"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("rea011", Global.System.Data.OleDb.OleDbType.[Single], 0, "rea011"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("rea012", Global.System.Data.OleDb.OleDbType.[Single], 0, "rea012"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("rea013", Global.System.Data.OleDb.OleDbType.[Single], 0, "rea013"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("rea014", Global.System.Data.OleDb.OleDbType.[Single], 0, "rea014"))
            ' Used for rows in the Modified state. All sixty-one columns are set from the current
            ' values, key columns included, and the row is located by its original key, so an
            ' edited key moves the stored row to the new key.
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' The 66 markers split into 61 SET values followed by 5 WHERE keys, and the parameters
            ' below follow that order. For example, a loaded row whose int002 changed from 3 to 4
            ' is sent as SET ..., int002 = 4, ... WHERE ... AND (int002 = 3).
            Me._adapter.UpdateCommand.CommandText = "UPDATE t_0040 SET tin000 = ?, int000 = ?, tin001 = ?, int001 = ?, int002 = ?, tin010 = ?, tin011 = ?, tin012 = ?, tin013 = ?, tin014 = ?, tin015 = ?, mon010 = ?, mon011 = ?, mon012 = ?, mon013 = ?, mon014 = ?, mon015 = ?, mon016 = ?, mon017 = ?, mon018 = ?, mon019 = ?, dat010 = ?, dat011 = ?, dat012 = ?, dat013 = ?, dat014 = ?, sin010 = ?, sin011 = ?, sin012 = ?, sin013 = ?, sin014 = ?, int010 = ?, int011 = ?, int012 = ?, int013 = ?, int014 = ?, vch010 = ?, vch011 = ?, vch012 = ?, vch013 = ?, vch014 = ?, vch015 = ?, vch016 = ?, vch017 = ?, vch018 = ?, vch019 = ?, vch020 = ?, vch021 = ?, vch022 = ?, vch023 = ?, vch024 = ?, tex010 = ?, tex011 = ?, tex012 = ?, tex013 = ?, tex014 = ?, rea010 = ?, rea011 = ?, rea012 = ?, rea013 = ?, rea014 = ? WHERE (tin000 = ?) AND (int000 = ?) AND (tin001 = ?) AND (int001 = ?) AND (int002 = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tin000", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "tin000"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("int000", Global.System.Data.OleDb.OleDbType.[Integer], 0, "int000"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tin001", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "tin001"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("int001", Global.System.Data.OleDb.OleDbType.[Integer], 0, "int001"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("int002", Global.System.Data.OleDb.OleDbType.[Integer], 0, "int002"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tin010", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "tin010"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tin011", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "tin011"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tin012", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "tin012"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tin013", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "tin013"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tin014", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "tin014"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tin015", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "tin015"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mon010", Global.System.Data.OleDb.OleDbType.Currency, 0, "mon010"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mon011", Global.System.Data.OleDb.OleDbType.Currency, 0, "mon011"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mon012", Global.System.Data.OleDb.OleDbType.Currency, 0, "mon012"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mon013", Global.System.Data.OleDb.OleDbType.Currency, 0, "mon013"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mon014", Global.System.Data.OleDb.OleDbType.Currency, 0, "mon014"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mon015", Global.System.Data.OleDb.OleDbType.Currency, 0, "mon015"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mon016", Global.System.Data.OleDb.OleDbType.Currency, 0, "mon016"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mon017", Global.System.Data.OleDb.OleDbType.Currency, 0, "mon017"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mon018", Global.System.Data.OleDb.OleDbType.Currency, 0, "mon018"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mon019", Global.System.Data.OleDb.OleDbType.Currency, 0, "mon019"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("dat010", Global.System.Data.OleDb.OleDbType.[Date], 0, "dat010"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("dat011", Global.System.Data.OleDb.OleDbType.[Date], 0, "dat011"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("dat012", Global.System.Data.OleDb.OleDbType.[Date], 0, "dat012"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("dat013", Global.System.Data.OleDb.OleDbType.[Date], 0, "dat013"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("dat014", Global.System.Data.OleDb.OleDbType.[Date], 0, "dat014"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sin010", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "sin010"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sin011", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "sin011"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sin012", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "sin012"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sin013", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "sin013"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sin014", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "sin014"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("int010", Global.System.Data.OleDb.OleDbType.[Integer], 0, "int010"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("int011", Global.System.Data.OleDb.OleDbType.[Integer], 0, "int011"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("int012", Global.System.Data.OleDb.OleDbType.[Integer], 0, "int012"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("int013", Global.System.Data.OleDb.OleDbType.[Integer], 0, "int013"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("int014", Global.System.Data.OleDb.OleDbType.[Integer], 0, "int014"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vch010", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "vch010"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vch011", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "vch011"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vch012", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "vch012"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vch013", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "vch013"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vch014", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "vch014"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vch015", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "vch015"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vch016", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "vch016"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vch017", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "vch017"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vch018", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "vch018"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vch019", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "vch019"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vch020", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "vch020"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vch021", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "vch021"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vch022", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "vch022"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vch023", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "vch023"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vch024", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "vch024"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tex010", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "tex010"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tex011", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "tex011"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tex012", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "tex012"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tex013", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "tex013"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tex014", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "tex014"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("rea010", Global.System.Data.OleDb.OleDbType.[Single], 0, "rea010"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("rea011", Global.System.Data.OleDb.OleDbType.[Single], 0, "rea011"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("rea012", Global.System.Data.OleDb.OleDbType.[Single], 0, "rea012"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("rea013", Global.System.Data.OleDb.OleDbType.[Single], 0, "rea013"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("rea014", Global.System.Data.OleDb.OleDbType.[Single], 0, "rea014"))
            ' The Original_ parameters fill the five WHERE markers. Only the key is compared, so
            ' the other stored columns are overwritten whatever they hold. If no row matches the
            ' original key, DataAdapter.Update raises DBConcurrencyException.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_tin000", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "tin000", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_int000", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "int000", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_tin001", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "tin001", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_int001", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "int001", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_int002", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "int002", Global.System.Data.DataRowVersion.Original, false, Nothing))
        End Sub
        
        ''' <summary>
        ''' Creates the connection and sets its string but does not open it. DataAdapter Fill and
        ''' Update open a closed connection themselves and close it again afterwards.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            ' The setting is read only when a connection is built, so a changed setting reaches
            ' only adapters whose connection is created after the change.
            Me._connection.ConnectionString = Global.g2.My.MySettings.Default.databaseConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            ' An upper bound of 1 gives two elements, index 0 and index 1.
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            ' Index 0, used by Fill, returns every row and column of t_0040. It has no ORDER BY,
            ' so the row order is whatever the database returns.
            Me._commandCollection(0).CommandText = "SELECT tin000, int000, tin001, int001, int002, tin010, tin011, tin012, tin013, tin014, tin015, mon010, mon011, mon012, mon013, mon014, mon015, mon016, mon017, mon018, mon019, dat010, dat011, dat012, dat013, dat014, sin010, sin011, sin012, sin013, sin014, int010, int011, int012, int013, int014, vch010, vch011, vch012, vch013, vch014, vch015, vch016, vch017, vch018, vch019, vch020, vch021, vch022, vch023, vch024, tex010, tex011, tex012, tex013, tex014, rea010, rea011, rea012, rea013, rea014 FROM t_0040"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            ' Index 1, used by FillBy, returns the rows of one group named by the first four key
            ' columns, sorted by int002. The parts are joined with CR LF, which the SQL text
            ' treats as white space.
            Me._commandCollection(1).CommandText = "SELECT tin000, int000, tin001, int001, int002, tin010, tin011, tin012, tin013, tin014, tin015, mon010, mon011, mon012, mon013, mon014, mon015, mon016, mon017, mon018, mon019, dat010, dat011, dat012, dat013, dat014, sin010, sin011, sin012, sin013, sin014, int010, int011, int012, int013, int014, vch010, vch011, vch012, vch013, vch014, vch015, vch016, vch017, vch018, vch019, vch020, vch021, vch022, vch023, vch024, tex010, tex011, tex012, tex013, tex014, rea010, rea011, rea012, rea013, rea014 FROM t_0040"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE (tin000 = ?) AND (int000 = ?) AND (tin001 = ?) AND (int001 = ?)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY int002"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            ' These are four positional parameters in WHERE order. FillBy sets their values on
            ' each call; they are not read from a row.
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tin000", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "tin000"))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("int000", Global.System.Data.OleDb.OleDbType.[Integer], 0, "int000"))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tin001", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "tin001"))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("int001", Global.System.Data.OleDb.OleDbType.[Integer], 0, "int001"))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As t_0040_DataSet.t_0040DataTable) As Integer
            ' SelectCommand is shared by Fill and FillBy, so each one sets it before filling
            ' instead of relying on whichever ran last.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' With ClearBeforeFill False the table is not emptied, and the fetched rows are added
            ' to it.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' Returns the number of rows the adapter added or refreshed in the table, which is 0
            ' for an empty result.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillBy(ByVal dataTable As t_0040_DataSet.t_0040DataTable, ByVal tin000 As Global.System.Nullable(Of Byte), ByVal int000 As Global.System.Nullable(Of Integer), ByVal tin001 As Global.System.Nullable(Of Byte), ByVal int001 As Global.System.Nullable(Of Integer)) As Integer
            ' Points the shared SelectCommand at the filtered query before its parameters are set.
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            ' Each Nullable argument becomes its parameter value, or DBNull when it has no value.
            ' DBNull yields a comparison such as tin000 = NULL, which matches no row under
            ' standard SQL. FillBy then returns 0 and, with ClearBeforeFill True, leaves the table
            ' empty.
            If (tin000.HasValue = true) Then
                ' Parameters(0) to (3) bind to the four ? markers in order: tin000, int000,
                ' tin001, int001. For example, FillBy(table, 1, 20, 2, 5) loads the rows with
                ' tin000 1, int000 20, tin001 2 and int001 5, ordered by int002.
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(tin000.Value,Byte)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (int000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(int000.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (tin001.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(tin001.Value,Byte)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (int001.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(int001.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            ' Clear also drops any unsaved changes in the table, so pending edits must be sent
            ' with Update before refilling.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Sends each changed row of the table: Added rows through InsertCommand, Modified rows
        ''' through UpdateCommand and Deleted rows through DeleteCommand. The adapter accepts each
        ''' row's changes once its command succeeds, and the result is the number of rows affected.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As t_0040_DataSet.t_0040DataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        ''' <summary>
        ''' Saves the table named t_0040 in the given data set, using the same three commands as the
        ''' table overload.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As t_0040_DataSet) As Integer
            Return Me.Adapter.Update(dataSet, "t_0040")
        End Function
        
        ''' <summary>
        ''' Saves only the given rows with the same commands. Rows in the Unchanged state are
        ''' skipped.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
    End Class
End Namespace
