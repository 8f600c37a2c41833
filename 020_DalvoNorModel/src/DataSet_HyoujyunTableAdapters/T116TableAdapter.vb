Namespace DataSet_HyoujyunTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner" & _
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class T116TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' This type holds one OleDbDataAdapter, one connection and twelve select commands. Each is
        ''' created on first use and then shared by every call on the instance. Each call writes its
        ''' parameter values into those shared command objects before running, so one instance must
        ''' not serve overlapping calls from several threads.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' The single connection behind every command of this instance. It stays Nothing until
        ''' Connection is first read, when InitConnection builds it from the settings string. The
        ''' Connection setter can replace it at any time and then repoints the three write commands
        ''' and all select commands to the new object.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' Holds only what was last passed to the Transaction setter. The commands receive the
        ''' transaction inside that setter, so this field and the commands agree only while the
        ''' transaction is changed through the property.
        ''' </summary>
        Private _transaction As Global.System.Data.OleDb.OleDbTransaction
        
        ''' <summary>
        ''' Twelve select commands, built once by InitCommandCollection and Nothing until
        ''' CommandCollection is first read. Each Fill or GetData method installs one of them as
        ''' Adapter.SelectCommand before reading, so the adapter's select command is whichever query
        ''' last ran on this instance.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        ''' <summary>
        ''' When True (the constructor's default), each Fill method empties the target table before
        ''' loading. The GetData methods always load into a new table and never read this flag.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        ''' <summary>
        ''' The constructor builds no adapter, connection or command and reads no setting, because
        ''' all of those are created on first access. Constructing an instance therefore cannot fail
        ''' on a bad connection string or an unreachable database.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' This goes through the property, whose setter only stores the value, so the effect is
            ' the same as writing the field. By default each Fill method replaces the target
            ' table's rows rather than appending to them.
            Me.ClearBeforeFill = true
        End Sub
        
        ''' <summary>
        ''' Protected Friend makes the adapter reachable from the rest of the assembly and from
        ''' subclasses, which can change its commands or TableMappings directly. Every Fill, GetData
        ''' and row-based Update in this class reaches the adapter only through this property.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' The adapter and its insert, update and delete commands are built on first
                ' access. InitAdapter reads Me.Connection, so the connection is created at the
                ' same time if it does not exist yet.
                If (Me._adapter Is Nothing) Then
                    ' After this call the adapter has a table mapping and delete, insert and
                    ' update commands, but no select command. Each Fill or GetData method assigns
                    ' one from CommandCollection before it reads.
                    Me.InitAdapter
                End If
                ' The same adapter object comes back on every read, so anything changed on it,
                ' such as a command or a mapping, stays in effect for every later call on this
                ' instance.
                Return Me._adapter
            End Get
        End Property
        
        ''' <summary>
        ''' Friend, so only code in this assembly can read or replace the connection. Callers
        ''' outside it always get the connection built from the settings string.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                ' A connection built here takes its string from application settings and is left
                ' closed. Fill opens and closes it when it finds it closed, and Insert, Update and
                ' Delete do the same themselves.
                If (Me._connection Is Nothing) Then
                    ' InitConnection only creates the object and assigns its string, and opens
                    ' nothing. A wrong string or an unreachable database therefore surfaces only
                    ' at the first Fill, GetData or write.
                    Me.InitConnection
                End If
                ' Every command of this instance shares the returned object, so closing or
                ' disposing it from outside affects all fifteen commands at once.
                Return Me._connection
            End Get
            Set
                ' The field is stored before Adapter or CommandCollection is touched. If either is
                ' still uninitialised, its Init routine reads Me.Connection and so picks up this
                ' new connection, not one built from the settings string.
                Me._connection = value
                ' The write commands are moved to the new connection so that a transaction begun
                ' on it can cover saves as well as reads.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    ' Reading Adapter here can itself run InitAdapter, which already sees the new
                    ' field value. In that case this assignment only repeats what InitAdapter did.
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                ' The loop walks the select commands at indexes 0 to 11. Reading CommandCollection
                ' in the loop condition builds them on the first pass if they do not exist, and
                ' after that it returns the same array.
                Dim i As Integer = 0
                ' Every select command is pointed at the same connection, so all queries and
                ' writes of this instance run on one connection.
                Do While (i < Me.CommandCollection.Length)
                    ' InitCommandCollection fills every slot, so each one passes this test. A slot
                    ' is skipped only if a subclass has set it to Nothing through the array that
                    ' the protected CommandCollection property returns.
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        ' The array is already typed as OleDbCommand, so the cast changes nothing.
                        ' The assignment rebinds an existing command and keeps its text and
                        ' parameters.
                        CType(Me.CommandCollection(i),Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        ''' <summary>
        ''' Friend, so only code in this assembly can attach a transaction. Nothing here begins,
        ''' commits or rolls back a transaction. The caller begins one on the shared connection,
        ''' passes it in here and later ends it on that same object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Property Transaction() As Global.System.Data.OleDb.OleDbTransaction
            Get
                ' Returns only what was last assigned, which is Nothing when no transaction has
                ' been set.
                Return Me._transaction
            End Get
            Set
                ' Every command gets this transaction, so fills and saves run inside it. OLE DB
                ' requires a command's transaction to belong to that command's connection. Assign
                ' Connection to the transaction's connection before setting this, or running a
                ' command throws. Assigning Nothing detaches all commands again.
                Me._transaction = value
                ' Counter for the loop below, which covers indexes 0 to 11, the twelve select
                ' commands.
                Dim i As Integer = 0
                ' Reading CommandCollection creates the select commands if they do not exist yet,
                ' so commands built later still receive the transaction here.
                Do While (i < Me.CommandCollection.Length)
                    ' Every select command receives the same transaction object. A Fill run while
                    ' a transaction is attached therefore reads inside it and sees rows written
                    ' earlier in that transaction that are not yet committed.
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                ' Reading Adapter builds the adapter when needed, so the first half of each of
                ' these tests is always true. The second half checks that the write command
                ' exists, and InitAdapter creates all three.
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    ' The delete command serves both Delete and the row-based Update overloads, so
                    ' deletions from either path now run inside the attached transaction.
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    ' From here on, inserts made by Insert and by rows in the Added state run
                    ' inside the transaction.
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    ' Direct and row-based updates both run inside the transaction from here.
                    ' Rolling it back undoes their effect in the database, but rows the adapter
                    ' has already accepted in the DataSet keep their accepted values.
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Protected, so subclasses can read the array and alter a command's text or parameters.
        ''' The Fill and GetData methods pick commands by index and would then run the altered
        ''' command.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                ' The select commands are built once. The Fill and GetData methods address them by
                ' index 0 to 11, so moving a command within InitCommandCollection changes which
                ' query those methods run.
                If (Me._commandCollection Is Nothing) Then
                    ' The commands are built once per instance. Later reads return the same array
                    ' and the same command objects, and their parameter values persist from one
                    ' call to the next.
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        ''' <summary>
        ''' Public, and read by each Fill method at the moment it runs. Changing it between calls
        ''' therefore switches one instance between replacing and appending rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        ''' <summary>
        ''' Called once, from the Adapter getter. No select command is set here because every read
        ''' method assigns one from CommandCollection, and DataAdapter.Update needs only the three
        ''' write commands.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitAdapter()
            ' Builds the adapter behind Fill, GetData and the row-based Update overloads, together
            ' with the commands that write changed rows back.
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            ' One mapping serves every read and every write. On a fill, each result column named
            ' by a bare code such as B000 goes into the DataSet column its entry pairs with it. On
            ' a save, each command parameter names a bare code as its source column, and the same
            ' entries lead the adapter back to that DataSet column.
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            ' "Table" is the name the adapter gives to the first result set of a select. This
            ' mapping sends that result set into the DataSet table T116. Each ColumnMappings entry
            ' pairs a column name used in SQL with the DataSet column that receives it, so
            ' renaming either side requires changing the entry here.
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "T116"
            ' There are fourteen entries, one for each column the insert and update commands
            ' write. The source side is the bare code used in SQL. The DataSet side is that code
            ' followed by an underscore and a suffix.
            tableMapping.ColumnMappings.Add("B000", "B000_制御")
            tableMapping.ColumnMappings.Add("L000", "L000_設計書No")
            tableMapping.ColumnMappings.Add("L001", "L001_カウントNo")
            tableMapping.ColumnMappings.Add("D000", "D000_運用開始年月")
            tableMapping.ColumnMappings.Add("D001", "D001_有効終了年月")
            tableMapping.ColumnMappings.Add("L002", "L002_親No")
            tableMapping.ColumnMappings.Add("L003", "L003_行")
            tableMapping.ColumnMappings.Add("L004", "L004_0階層1明細")
            tableMapping.ColumnMappings.Add("A006", "A006_区分")
            tableMapping.ColumnMappings.Add("A007", "A007_標準ユーザー")
            tableMapping.ColumnMappings.Add("A008", "A008_Type")
            tableMapping.ColumnMappings.Add("A010", "A010_基礎単価ID")
            ' The delete command never compares M010 or M900. They are still mapped so that fills
            ' load them and inserts and updates write them.
            tableMapping.ColumnMappings.Add("M010", "M010_階層名_機械運転明細50Byte以内")
            tableMapping.ColumnMappings.Add("M900", "M900_M_予備1")
            ' The mapping is added only after all its column entries, so it is complete as soon as
            ' the adapter holds it.
            Me._adapter.TableMappings.Add(tableMapping)
            ' With OLE DB every ? is filled strictly by position, and the parameter names are only
            ' labels. The parameters below must be added in exactly the order their placeholders
            ' appear in the text.
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand()
            ' Each write command is bound to the shared connection when it is built. The
            ' Connection setter later rebinds all three together.
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' Each nullable column is tested as "(? = 1 AND col IS NULL) OR (col = ?)" because
            ' "col = NULL" is never true in SQL. The first placeholder takes a flag: 1 together
            ' with a null original selects rows where the column is NULL; 0 together with a value
            ' selects rows equal to it. L000, L001, D000 and D001 have no flag, so a null in any
            ' of them matches no row. M010 and M900 are not compared, so a row is deleted whatever
            ' its text in those columns now holds.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM `T116` WHERE (((? = 1 AND `B000` IS NULL) OR (`B000` = ?)) AND (`L000"& _
                "` = ?) AND (`L001` = ?) AND (`D000` = ?) AND (`D001` = ?) AND ((? = 1 AND `L002`"& _
                " IS NULL) OR (`L002` = ?)) AND ((? = 1 AND `L003` IS NULL) OR (`L003` = ?)) AND "& _
                "((? = 1 AND `L004` IS NULL) OR (`L004` = ?)) AND ((? = 1 AND `A006` IS NULL) OR "& _
                "(`A006` = ?)) AND ((? = 1 AND `A007` IS NULL) OR (`A007` = ?)) AND ((? = 1 AND `"& _
                "A008` IS NULL) OR (`A008` = ?)) AND ((? = 1 AND `A010` IS NULL) OR (`A010` = ?)))"& _
                ""
            ' CommandType.Text runs the string as SQL exactly as written. The backquotes only
            ' quote the table and column names.
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            ' The True argument (source-column null mapping) makes the adapter set this flag
            ' itself: 1 when the row's original B000 is null, 0 otherwise. Every IsNull_ parameter
            ' below works the same way.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_B000", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "B000", Global.System.Data.DataRowVersion.Original, true, Nothing))
            ' Original row versions are sent so that the row is found as it was read, even when it
            ' was edited before being deleted.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_B000", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "B000", Global.System.Data.DataRowVersion.Original, false, Nothing))
            ' The four key columns have no flag and take one parameter each, at indexes 2 to 5.
            ' All of them read the Original version of the row.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_L000", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L000", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_L001", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L001", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_D000", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D000", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_D001", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D001", Global.System.Data.DataRowVersion.Original, false, Nothing))
            ' From here each nullable column takes a flag at an even index and its value at the
            ' next index, ending with A010 at 18 and 19. For a row read with L002 = 7 the adapter
            ' sends flag 0 and 7, so the test reduces to L002 = 7. For a row read with L002 null
            ' it sends 1 and NULL, so the test reduces to L002 IS NULL.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_L002", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L002", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_L002", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L002", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_L003", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L003", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_L003", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L003", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_L004", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L004", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_L004", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L004", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_A006", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A006", Global.System.Data.DataRowVersion.Original, true, Nothing))
            ' In this command text values are sent as VarWChar, variable-length Unicode text.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_A006", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A006", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_A007", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A007", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_A007", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A007", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_A008", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A008", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_A008", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A008", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_A010", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A010", Global.System.Data.DataRowVersion.Original, true, Nothing))
            ' Twenty parameters in all: two for B000, one each for the four key columns, and two
            ' each for the seven other compared columns. This matches the twenty placeholders in
            ' the text.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_A010", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A010", Global.System.Data.DataRowVersion.Original, false, Nothing))
            ' The insert command has no flag parameters. Its fourteen parameters map one to one
            ' onto the fourteen placeholders, indexes 0 to 13, which is the order the Insert
            ' method fills them in.
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' All fourteen columns are written. The parameters below must follow the column list
            ' order, because the placeholders are filled by position.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `T116` (`B000`, `L000`, `L001`, `D000`, `D001`, `L002`, `L003`, `L004"& _
                "`, `A006`, `A007`, `A008`, `A010`, `M010`, `M900`) VALUES (?, ?, ?, ?, ?, ?, ?, ?"& _
                ", ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' Current row versions are sent, that is, the row as edited in the DataSet.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("B000", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "B000", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L000", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L000", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L001", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L001", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' OleDbType.Date carries a time of day as well as a date. D000 and D001 are therefore
            ' stored with whatever time part the row or argument holds, and the exact-match
            ' queries later need that same time part.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("D000", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D000", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("D001", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D001", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L002", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L002", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L003", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L003", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L004", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L004", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' Sizes are left at 0 in this command, so each text parameter takes its length from
            ' the value it is given.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("A006", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A006", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("A007", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A007", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("A008", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A008", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("A010", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A010", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' M010 and M900 are sent as LongVarWChar, the long Unicode text type, while the
            ' shorter text columns use VarWChar.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("M010", Global.System.Data.OleDb.OleDbType.LongVarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "M010", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("M900", Global.System.Data.OleDb.OleDbType.LongVarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "M900", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' The update command's text uses unquoted names and CR LF line breaks. The SQL parser
            ' treats the breaks as whitespace.
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' The row is located by the original values of L000, L001, D000 and D001, and all
            ' fourteen columns are rewritten from current values. The four key columns can
            ' therefore be changed too. No other column is compared, so anything changed elsewhere
            ' in the rest of the row since it was read is overwritten without an error.
            Me._adapter.UpdateCommand.CommandText = "UPDATE      T116"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SET           B000 = ?, L000 = ?, L001 = ?, D000 = ?, D001 = ?, L"& _
                "002 = ?, L003 = ?, L004 = ?, A006 = ?, A007 = ?, A008 = ?, A010 = ?, M010 = ?, M"& _
                "900 = ?"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE       (L000 = ?) AND (L001 = ?) AND (D000 = ?) AND (D001 = ?)"& _
                ""
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            ' The first fourteen parameters fill the SET list in column order and the last four
            ' fill the WHERE clause. The direct Update method writes them by these same indexes, 0
            ' to 17.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("B000", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "B000", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' Parameters 0 to 13 read the Current version. For a row-based save the SET list
            ' therefore writes the row as it now stands, including any edited key columns.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L000", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L000", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L001", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L001", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("D000", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D000", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("D001", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D001", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L002", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L002", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L003", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L003", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L004", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L004", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' In this command A006, A007 and A008 are declared as fixed-length WChar of size 1,
            ' A010 of size 30, and M010 and M900 of size 1024. The insert command declares the
            ' same columns as VarWChar and LongVarWChar with size 0.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("A006", Global.System.Data.OleDb.OleDbType.WChar, 1, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A006", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("A007", Global.System.Data.OleDb.OleDbType.WChar, 1, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A007", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("A008", Global.System.Data.OleDb.OleDbType.WChar, 1, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A008", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("A010", Global.System.Data.OleDb.OleDbType.WChar, 30, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A010", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("M010", Global.System.Data.OleDb.OleDbType.WChar, 1024, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "M010", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("M900", Global.System.Data.OleDb.OleDbType.WChar, 1024, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "M900", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' Original versions carry the key as it was read. With current versions, a row whose
            ' key was edited would not be found.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_L000", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L000", Global.System.Data.DataRowVersion.Original, false, Nothing))
            ' Each Original_ parameter reads DataRowVersion.Original, which holds the values as
            ' loaded after a fill and as last accepted after a save. For example, a row loaded
            ' with L001 = 3 and edited to 5 sends 5 in the SET list and 3 here, so the stored row
            ' with 3 is found and changed to 5.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_L001", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L001", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_D000", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D000", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_D001", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D001", Global.System.Data.DataRowVersion.Original, false, Nothing))
        End Sub
        
        ''' <summary>
        ''' Called only from the Connection getter, and only while the connection field is Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitConnection()
            ' The connection is created closed. To use another database, change the
            ' ConnectionString setting or assign the Connection property.
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            ' The settings value is copied once, when the connection is first built. A later
            ' change to the setting does not reach a connection that already exists.
            Me._connection.ConnectionString = My.MySettings.Default.Ct標準ConnectionString
        End Sub
        
        ''' <summary>
        ''' Each select command is built in the same steps: create it, bind it to Me.Connection, set
        ''' its text and type, and add parameters in the order of their placeholders. No transaction
        ''' is assigned here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' In Visual Basic "(11)" is the upper bound, so the array holds twelve commands,
            ' indexes 0 to 11.
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(11) {}
            ' Index 0 takes no parameters, so Fill and GetData run it without setting any values.
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            ' Every select command is bound to Me.Connection when it is built. That is the
            ' settings-built connection unless another one was assigned before CommandCollection
            ' was first read.
            Me._commandCollection(0).Connection = Me.Connection
            ' Index 0: every row of the table with no filter, used by Fill and GetData.
            Me._commandCollection(0).CommandText = "SELECT B000, L000, L001, D000, D001, L002, L003, L004, A006, A007, A008, A010, M0"& _
                "10, M900 FROM T116"
            ' None of the twelve queries has an ORDER BY. The order in which rows arrive, and so
            ' their order in the filled table, is left to the database.
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            ' Index 1: rows of one L000 whose D000-to-D001 period covers a date. The first date
            ' parameter is an upper bound on column D000 and the second is a lower bound on column
            ' D001. Passing the same date to both selects rows valid on that day. For example,
            ' 2020-10-01 keeps a row with D000 2020-04-01 and D001 2021-03-31. B000 is not
            ' selected, so rows filled by this query carry no B000 read from the table.
            Me._commandCollection(1).CommandText = "SELECT            L000, L001, D000, D001, L002, L003, L004, A006, A007, A008,"& _
                " A010, M010,M900"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM              T116"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE        "& _
                "     (L000 = ?) AND (D000 <= ?) AND (D001 >= ?)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            ' L000 fills the first placeholder and must match exactly. This command offers no way
            ' to ask for every L000 at once.
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L000", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L000", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' The parameter names repeat column names but are only labels: this one, named D000,
            ' fills D000 <= ?, and the next, named D001, fills D001 >= ?. For example, passing
            ' 2020-04-01 and 2021-03-31 keeps only rows that start on or before the first date and
            ' end on or after the second, so their period spans that whole year.
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("D000", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D000", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' The comparison includes the time of day. A row whose D001 is midnight on 2021-03-31
            ' fails D001 >= ? when the argument is 15:00 on that same day, so a date that carries
            ' a time can drop rows ending on that day.
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("D001", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D001", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' Unlike index 1, index 2 selects B000, so rows filled through it carry the B000
            ' stored in the table.
            Me._commandCollection(2) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            ' Index 2: the date window of index 1, narrowed to one L002 and one L004. Parameter
            ' order: L000, the two dates, L002, L004.
            Me._commandCollection(2).CommandText = "SELECT            B000, L000, L001, D000, D001, L002, L003, L004, A006, A007, "& _
                "A008, A010, M010, M900"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM              T116"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE        "& _
                "     (L000 = ?) AND (D000 <= ?) AND (D001 >= ?) AND (L002 = ?) AND (L004 = ?)"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            ' L000 fills index 0 in every parameterised query of this collection, indexes 1 to 10.
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L000", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L000", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("D000", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D000", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("D001", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D001", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L002", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L002", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' Five parameters at indexes 0 to 4. The methods for index 2 fill them in this same
            ' order.
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L004", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L004", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' Index 3 also selects B000.
            Me._commandCollection(3) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(3).Connection = Me.Connection
            ' Index 3: the same L000 and date window, narrowed by L004 and an exact match on the
            ' A010 string.
            Me._commandCollection(3).CommandText = "SELECT            B000, L000, L001, D000, D001, L002, L003, L004, A006, A007, "& _
                "A008, A010, M010, M900"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM              T116"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE        "& _
                "     (L000 = ?) AND (D000 <= ?) AND (D001 >= ?) AND (L004 = ?) AND (A010 = ?)"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            ' Parameter order: L000, the two dates, then L004 and A010.
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L000", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L000", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("D000", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D000", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("D001", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D001", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L004", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L004", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' A010 is declared WChar with size 30 here, the same declaration the update command
            ' uses for that column.
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("A010", Global.System.Data.OleDb.OleDbType.WChar, 30, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A010", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(4) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(4).Connection = Me.Connection
            ' Index 4: rows matching the same four columns the update command uses as its key.
            ' Dates are compared exactly, so their time parts must equal the stored values.
            Me._commandCollection(4).CommandText = "SELECT B000, L000, L001, D000, D001, L002, L003, L004, A006, A007, A008, A010, M0"& _
                "10, M900 FROM T116"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE L000=? AND L001=? AND D000=? AND D001=?"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
            ' Four exact comparisons with no null flags, so this query can never return a row in
            ' which any of these four columns is NULL.
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L000", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L000", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L001", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L001", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("D000", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D000", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("D001", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D001", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(5).Connection = Me.Connection
            ' Index 5: by L000, L002 and L004 with no date filter, so rows of every period come
            ' back.
            Me._commandCollection(5).CommandText = "SELECT B000, L000, L001, D000, D001, L002, L003, L004, A006, A007, A008, A010, M0"& _
                "10, M900 FROM T116"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE L000=? AND L002=? AND L004=?"
            Me._commandCollection(5).CommandType = Global.System.Data.CommandType.Text
            ' Three parameters, L000, L002 and L004, at indexes 0 to 2.
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L000", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L000", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L002", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L002", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L004", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L004", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' Index 6 returns the same columns as index 1. Its text ends with a line break, which
            ' the SQL parser ignores.
            Me._commandCollection(6) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(6).Connection = Me.Connection
            ' Index 6: index 5 limited to periods covering a date. Its parameter order is L000,
            ' L002, L004 and then the two dates, which differs from index 2. B000 is not selected.
            Me._commandCollection(6).CommandText = "SELECT            L000, L001, D000, D001, L002, L003, L004, A006, A007, A008,"& _
                " A010, M010,M900"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM              T116"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE        "& _
                "     (L000 = ?) AND (L002=?) AND (L004 = ?) AND (D000 <= ?) AND (D001 >= ?)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)
            Me._commandCollection(6).CommandType = Global.System.Data.CommandType.Text
            ' The index 6 methods take L000, L002, L004, D000 and D001 in the same order as these
            ' placeholders, so their indexes 0 to 4 line up one to one.
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L000", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L000", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L002", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L002", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L004", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L004", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("D000", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D000", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("D001", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D001", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' Index 7 selects B000.
            Me._commandCollection(7) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(7).Connection = Me.Connection
            ' Index 7: by L000 and L004 across all periods.
            Me._commandCollection(7).CommandText = "SELECT B000, L000, L001, D000, D001, L002, L003, L004, A006, A007, A008, A010, M0"& _
                "10, M900 FROM T116"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE L000=? AND L004=?"
            Me._commandCollection(7).CommandType = Global.System.Data.CommandType.Text
            ' Only two parameters and no date bound, so every period of the matching rows is
            ' returned.
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L000", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L000", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L004", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L004", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' Index 8 is the base that indexes 9 and 10 each extend by one LIKE test, keeping its
            ' four parameters at indexes 0 to 3.
            Me._commandCollection(8) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(8).Connection = Me.Connection
            ' Index 8: index 7 limited to periods covering a date. B000 is not selected.
            Me._commandCollection(8).CommandText = "SELECT            L000, L001, D000, D001, L002, L003, L004, A006, A007, A008,"& _
                " A010, M010,M900"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM              T116"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE        "& _
                "     (L000 = ?) AND (L004 = ?) AND (D000 <= ?) AND (D001 >= ?)"
            Me._commandCollection(8).CommandType = Global.System.Data.CommandType.Text
            ' Four parameters: L000 and L004, then the two dates. The index 8, 9 and 10 methods
            ' all take their first four arguments in this order.
            Me._commandCollection(8).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L000", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L000", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(8).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L004", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L004", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(8).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("D000", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D000", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(8).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("D001", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D001", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' Index 9 keeps the four parameters of index 8 at 0 to 3 and adds the pattern at index
            ' 4.
            Me._commandCollection(9) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(9).Connection = Me.Connection
            ' Index 9: index 8 plus a LIKE test on A011. A011 is filtered on but is not among the
            ' columns returned. The pattern is passed unchanged, so any wildcard characters must
            ' already be in the argument.
            Me._commandCollection(9).CommandText = "SELECT            L000, L001, D000, D001, L002, L003, L004, A006, A007, A008,"& _
                " A010, M010,M900"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM              T116"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE        "& _
                "     (L000 = ?) AND (L004 = ?) AND (D000 <= ?) AND (D001 >= ?) AND (A011 LIKE "& _
                "?)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)
            Me._commandCollection(9).CommandType = Global.System.Data.CommandType.Text
            ' The same four placeholders in the same order as index 8, so the index 9 methods fill
            ' indexes 0 to 3 exactly as the index 8 methods do.
            Me._commandCollection(9).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L000", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L000", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(9).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L004", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L004", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(9).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("D000", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D000", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(9).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("D001", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D001", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' This parameter has no source column and Variant type. The methods that fill it
            ' reject Nothing instead of sending NULL.
            Me._commandCollection(9).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Param5", Global.System.Data.OleDb.OleDbType.[Variant], 1024, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' Index 10 has the same shape as index 9, but its pattern tests M900, which the query
            ' also returns.
            Me._commandCollection(10) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(10).Connection = Me.Connection
            ' Index 10: index 8 plus a LIKE test on M900. A null pattern is sent as NULL and
            ' matches no row.
            Me._commandCollection(10).CommandText = "SELECT            L000, L001, D000, D001, L002, L003, L004, A006, A007, A008,"& _
                " A010, M010,M900"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM              T116"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE        "& _
                "     (L000 = ?) AND (L004 = ?) AND (D000 <= ?) AND (D001 >= ?) AND (M900 LIKE ?)"& _
                Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)
            Me._commandCollection(10).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(10).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L000", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L000", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(10).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L004", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L004", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(10).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("D000", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D000", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(10).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("D001", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D001", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' The pattern parameter is WChar of size 1024 and is bound to M900. The value is
            ' passed unchanged, so any wildcard characters must already be in the argument.
            Me._commandCollection(10).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("M900", Global.System.Data.OleDb.OleDbType.WChar, 1024, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "M900", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' Index 11 takes no parameters. The list of names it matches is fixed inside the query
            ' text.
            Me._commandCollection(11) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(11).Connection = Me.Connection
            ' Index 11: rows with L004 = 0 whose L002 equals the L001 of any row whose M010 is one
            ' of five fixed names. The subquery has no L000 or date filter, so a name match in any
            ' L000 or any period qualifies. SELECT * returns every column the table has, not only
            ' the fourteen mapped ones.
            Me._commandCollection(11).CommandText = "SELECT * FROM T116"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE L004=0 AND L002 IN (SELECT L001 FROM T116 WHERE M010 I"& _
                "N ('標準','積算資料(経済調査会)','土木施工単価(経済調査会)','建築施工単価(経済調査会)','機械設備工事'));"
            ' Under the adapter's default MissingSchemaAction of Add, a column that SELECT *
            ' returns without a mapping, such as A011, is added to the target table as an extra
            ' column when this query fills it.
            Me._commandCollection(11).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        ''' <summary>
        ''' The DataObjectMethod attribute marks this as the default Fill method for data-source
        ''' tools that discover methods through that attribute.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet_Hyoujyun.T116DataTable) As Integer
            ' Loads the whole table through index 0 and returns the number of rows loaded. With
            ' ClearBeforeFill False, rows are added to those already present. Rows whose primary
            ' key already exists are refreshed if the table defines a key; otherwise they are
            ' added again.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                ' The clear runs before the read, so if Fill then fails the table is left empty,
                ' not holding its old rows.
                dataTable.Clear
            End If
            ' The count is the number of rows the adapter added or refreshed, not the table's
            ' total. For example, with ClearBeforeFill False, a table holding 5 rows and a query
            ' returning 3 rows with new keys gives 3, and the table then holds 8.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' The DataObjectMethod attribute marks this as the default Select method for data-source
        ''' tools.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As DataSet_Hyoujyun.T116DataTable
            ' Always returns a new table, so ClearBeforeFill has no effect here.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' A new table is created on every call and belongs to the caller. Later calls on this
            ' instance do not touch it.
            Dim dataTable As DataSet_Hyoujyun.T116DataTable = New DataSet_Hyoujyun.T116DataTable()
            ' The row count from Fill is discarded; the returned table's Rows.Count gives the same
            ' figure.
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillBy_L000_AND_UNDER_D000_AND_ORVER_D001(ByVal dataTable As DataSet_Hyoujyun.T116DataTable, ByVal L000 As Global.System.Nullable(Of Integer), ByVal D000 As Global.System.Nullable(Of Date), ByVal D001 As Global.System.Nullable(Of Date)) As Integer
            ' Uses index 1. An argument given as Nothing is sent as NULL, and a comparison with
            ' NULL is never true, so any null argument returns no rows; it does not drop that
            ' condition. Returns the number of rows loaded.
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            ' Each Nullable argument becomes either its value or DBNull.Value. DBNull.Value, not
            ' Nothing, is what makes the provider send SQL NULL.
            If (L000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (D000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(D000.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (D001.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(D001.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            ' The clear comes after the parameters are set and before the read. A failure in the
            ' read therefore leaves the table empty.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' The values written above stay on the shared command after this call. Every later
            ' call on index 1 overwrites all three before reading, so no value from one call
            ' carries into the next.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy_L000_AND_UNDER_D000_AND_ORVER_D001(ByVal L000 As Global.System.Nullable(Of Integer), ByVal D000 As Global.System.Nullable(Of Date), ByVal D001 As Global.System.Nullable(Of Date)) As DataSet_Hyoujyun.T116DataTable
            ' Same query as FillBy_L000_AND_UNDER_D000_AND_ORVER_D001, returned in a new table;
            ' null arguments give an empty table.
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            ' The GetData methods set parameters exactly as their Fill counterparts do, so the
            ' same arguments give the same rows from either.
            If (L000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (D000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(D000.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (D001.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(D001.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As DataSet_Hyoujyun.T116DataTable = New DataSet_Hyoujyun.T116DataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillBy_L000_D000_OVER_D001_UNDER_L002_L004(ByVal dataTable As DataSet_Hyoujyun.T116DataTable, ByVal L000 As Global.System.Nullable(Of Integer), ByVal D000 As Global.System.Nullable(Of Date), ByVal D001 As Global.System.Nullable(Of Date), ByVal L002 As Global.System.Nullable(Of Integer), ByVal L004 As Global.System.Nullable(Of Integer)) As Integer
            ' Uses index 2. The argument order L000, D000, D001, L002, L004 is the order of the
            ' placeholders. A null in any argument returns no rows.
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            ' For example, L000 5, both dates 2020-10-01, L002 12 and L004 0 return the rows of
            ' L000 5 whose L002 is 12, whose L004 is 0 and whose period covers that day.
            If (L000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (D000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(D000.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (D001.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(D001.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            ' In this method L002 and L004 fill indexes 3 and 4, after the dates. The index 6
            ' methods put them before the dates.
            If (L002.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(L002.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (L004.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(4).Value = CType(L004.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' Index 2 selects B000, so the rows loaded here hold the stored B000 values.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy_L000_D000_OVER_D001_UNDER_L002_L004(ByVal L000 As Global.System.Nullable(Of Integer), ByVal D000 As Global.System.Nullable(Of Date), ByVal D001 As Global.System.Nullable(Of Date), ByVal L002 As Global.System.Nullable(Of Integer), ByVal L004 As Global.System.Nullable(Of Integer)) As DataSet_Hyoujyun.T116DataTable
            ' Same query as FillBy_L000_D000_OVER_D001_UNDER_L002_L004, returned in a new table.
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            If (L000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (D000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(D000.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (D001.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(D001.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (L002.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(L002.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (L004.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(4).Value = CType(L004.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As DataSet_Hyoujyun.T116DataTable = New DataSet_Hyoujyun.T116DataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillBy_L000_D000_OVER_D001_UNDER_L004_A010(ByVal dataTable As DataSet_Hyoujyun.T116DataTable, ByVal L000 As Global.System.Nullable(Of Integer), ByVal D000 As Global.System.Nullable(Of Date), ByVal D001 As Global.System.Nullable(Of Date), ByVal L004 As Global.System.Nullable(Of Integer), ByVal A010 As String) As Integer
            ' Uses index 3. A010 is compared with "=", so wildcard characters in it are matched
            ' literally. Nothing becomes NULL and matches no row.
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            If (L000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (D000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(D000.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (D001.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(D001.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (L004.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(L004.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            ' An empty string is not Nothing. It is sent as an empty value and matches only rows
            ' whose A010 equals the empty string.
            If (A010 Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(4).Value = CType(A010,String)
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy_L000_D000_OVER_D001_UNDER_L004_A010(ByVal L000 As Global.System.Nullable(Of Integer), ByVal D000 As Global.System.Nullable(Of Date), ByVal D001 As Global.System.Nullable(Of Date), ByVal L004 As Global.System.Nullable(Of Integer), ByVal A010 As String) As DataSet_Hyoujyun.T116DataTable
            ' Same query as FillBy_L000_D000_OVER_D001_UNDER_L004_A010, returned in a new table.
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            If (L000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (D000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(D000.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (D001.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(D001.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (L004.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(L004.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            ' The same rule as in the Fill method applies: Nothing sends NULL, and the returned
            ' table is empty.
            If (A010 Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(4).Value = CType(A010,String)
            End If
            Dim dataTable As DataSet_Hyoujyun.T116DataTable = New DataSet_Hyoujyun.T116DataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillBy_L000_L001_D000_D001(ByVal dataTable As DataSet_Hyoujyun.T116DataTable, ByVal L000 As Global.System.Nullable(Of Integer), ByVal L001 As Global.System.Nullable(Of Integer), ByVal D000 As Global.System.Nullable(Of Date), ByVal D001 As Global.System.Nullable(Of Date)) As Integer
            ' Uses index 4: rows matching L000, L001, D000 and D001 exactly. These are the same
            ' four columns the update command uses to find a row, so this returns what a save of
            ' that key would overwrite.
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            ' For example, L000 5, L001 3, D000 2020-04-01 00:00 and D001 2021-03-31 00:00 return
            ' the stored row with exactly those four values. The same dates with a time of 09:00
            ' return nothing.
            If (L000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (L001.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(L001.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (D000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(D000.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (D001.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(D001.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' The query does not limit the count, so every stored row with these four values is
            ' loaded and counted.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy_L000_L001_D000_D001(ByVal L000 As Global.System.Nullable(Of Integer), ByVal L001 As Global.System.Nullable(Of Integer), ByVal D000 As Global.System.Nullable(Of Date), ByVal D001 As Global.System.Nullable(Of Date)) As DataSet_Hyoujyun.T116DataTable
            ' Same query as FillBy_L000_L001_D000_D001, returned in a new table.
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            If (L000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (L001.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(L001.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (D000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(D000.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (D001.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(D001.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As DataSet_Hyoujyun.T116DataTable = New DataSet_Hyoujyun.T116DataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillBy_L000_L002_L004(ByVal dataTable As DataSet_Hyoujyun.T116DataTable, ByVal L000 As Global.System.Nullable(Of Integer), ByVal L002 As Global.System.Nullable(Of Integer), ByVal L004 As Global.System.Nullable(Of Integer)) As Integer
            ' Uses index 5: rows of every period for one L000, L002 and L004. A null argument
            ' returns no rows.
            Me.Adapter.SelectCommand = Me.CommandCollection(5)
            If (L000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (L002.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(L002.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (L004.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(L004.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' Index 5 selects B000, so these rows carry the stored B000, unlike rows filled
            ' through index 6.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy_L000_L002_L004(ByVal L000 As Global.System.Nullable(Of Integer), ByVal L002 As Global.System.Nullable(Of Integer), ByVal L004 As Global.System.Nullable(Of Integer)) As DataSet_Hyoujyun.T116DataTable
            ' Same query as FillBy_L000_L002_L004, returned in a new table.
            Me.Adapter.SelectCommand = Me.CommandCollection(5)
            If (L000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (L002.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(L002.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (L004.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(L004.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As DataSet_Hyoujyun.T116DataTable = New DataSet_Hyoujyun.T116DataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillBy_L000_L002_L004_AND_UNDER_D000_AND_ORVER_D001(ByVal dataTable As DataSet_Hyoujyun.T116DataTable, ByVal L000 As Global.System.Nullable(Of Integer), ByVal L002 As Global.System.Nullable(Of Integer), ByVal L004 As Global.System.Nullable(Of Integer), ByVal D000 As Global.System.Nullable(Of Date), ByVal D001 As Global.System.Nullable(Of Date)) As Integer
            ' Uses index 6. The dates come after L002 and L004 here, unlike
            ' FillBy_L000_D000_OVER_D001_UNDER_L002_L004, so positional callers must not swap the
            ' two methods.
            Me.Adapter.SelectCommand = Me.CommandCollection(6)
            If (L000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (L002.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(L002.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (L004.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(L004.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (D000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(D000.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (D001.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(4).Value = CType(D001.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy_L000_L002_L004_AND_UNDER_D000_AND_ORVER_D001(ByVal L000 As Global.System.Nullable(Of Integer), ByVal L002 As Global.System.Nullable(Of Integer), ByVal L004 As Global.System.Nullable(Of Integer), ByVal D000 As Global.System.Nullable(Of Date), ByVal D001 As Global.System.Nullable(Of Date)) As DataSet_Hyoujyun.T116DataTable
            ' Same query as FillBy_L000_L002_L004_AND_UNDER_D000_AND_ORVER_D001, returned in a new
            ' table.
            Me.Adapter.SelectCommand = Me.CommandCollection(6)
            If (L000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (L002.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(L002.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (L004.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(L004.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (D000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(D000.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (D001.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(4).Value = CType(D001.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As DataSet_Hyoujyun.T116DataTable = New DataSet_Hyoujyun.T116DataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillBy_L000_L004(ByVal dataTable As DataSet_Hyoujyun.T116DataTable, ByVal L000 As Global.System.Nullable(Of Integer), ByVal L004 As Global.System.Nullable(Of Integer)) As Integer
            ' Uses index 7: rows of every period for one L000 and L004.
            Me.Adapter.SelectCommand = Me.CommandCollection(7)
            If (L000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            ' L004 fills index 1 here. In the index 8, 9 and 10 methods it also sits at index 1,
            ' right after L000.
            If (L004.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(L004.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy_L000_L004(ByVal L000 As Global.System.Nullable(Of Integer), ByVal L004 As Global.System.Nullable(Of Integer)) As DataSet_Hyoujyun.T116DataTable
            ' Same query as FillBy_L000_L004, returned in a new table.
            Me.Adapter.SelectCommand = Me.CommandCollection(7)
            If (L000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (L004.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(L004.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As DataSet_Hyoujyun.T116DataTable = New DataSet_Hyoujyun.T116DataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillBy_L000_L004_AND_UNDER_D000_AND_ORVER_D001(ByVal dataTable As DataSet_Hyoujyun.T116DataTable, ByVal L000 As Global.System.Nullable(Of Integer), ByVal L004 As Global.System.Nullable(Of Integer), ByVal D000 As Global.System.Nullable(Of Date), ByVal D001 As Global.System.Nullable(Of Date)) As Integer
            ' Uses index 8: index 7 restricted to periods covering the date passed to both D000
            ' and D001.
            Me.Adapter.SelectCommand = Me.CommandCollection(8)
            If (L000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (L004.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(L004.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            ' The dates fill indexes 2 and 3. Passing the same day to both keeps rows valid on
            ' that day. Passing two different days keeps only rows whose period starts by the
            ' first and lasts at least until the second.
            If (D000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(D000.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (D001.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(D001.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy_L000_L004_AND_UNDER_D000_AND_ORVER_D001(ByVal L000 As Global.System.Nullable(Of Integer), ByVal L004 As Global.System.Nullable(Of Integer), ByVal D000 As Global.System.Nullable(Of Date), ByVal D001 As Global.System.Nullable(Of Date)) As DataSet_Hyoujyun.T116DataTable
            ' Same query as FillBy_L000_L004_AND_UNDER_D000_AND_ORVER_D001, returned in a new
            ' table.
            Me.Adapter.SelectCommand = Me.CommandCollection(8)
            If (L000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (L004.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(L004.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (D000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(D000.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (D001.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(D001.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As DataSet_Hyoujyun.T116DataTable = New DataSet_Hyoujyun.T116DataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillBy_L000_L004_AND_UNDER_D000_AND_ORVER_D001_A011_LIKE(ByVal dataTable As DataSet_Hyoujyun.T116DataTable, ByVal L000 As Global.System.Nullable(Of Integer), ByVal L004 As Global.System.Nullable(Of Integer), ByVal D000 As Global.System.Nullable(Of Date), ByVal D001 As Global.System.Nullable(Of Date), ByVal Param5 As Object) As Integer
            ' Uses index 9, the LIKE test on A011. Param5 is typed Object and is passed to the
            ' provider as given.
            Me.Adapter.SelectCommand = Me.CommandCollection(9)
            If (L000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (L004.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(L004.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (D000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(D000.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (D001.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(D001.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            ' The check runs before the table is cleared, so a Nothing pattern throws and leaves
            ' the table's rows in place.
            If (Param5 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param5")
            Else
                ' Any object is accepted and sent without conversion. DBNull.Value passes the
                ' Nothing check above, reaches the query as NULL and matches no row.
                Me.Adapter.SelectCommand.Parameters(4).Value = CType(Param5,Object)
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy_L000_L004_AND_UNDER_D000_AND_ORVER_D001_A011_LIKE(ByVal L000 As Global.System.Nullable(Of Integer), ByVal L004 As Global.System.Nullable(Of Integer), ByVal D000 As Global.System.Nullable(Of Date), ByVal D001 As Global.System.Nullable(Of Date), ByVal Param5 As Object) As DataSet_Hyoujyun.T116DataTable
            ' Same query as FillBy_L000_L004_AND_UNDER_D000_AND_ORVER_D001_A011_LIKE, returned in
            ' a new table; a Nothing pattern throws before anything is read.
            Me.Adapter.SelectCommand = Me.CommandCollection(9)
            If (L000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (L004.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(L004.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (D000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(D000.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (D001.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(D001.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (Param5 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param5")
            Else
                Me.Adapter.SelectCommand.Parameters(4).Value = CType(Param5,Object)
            End If
            Dim dataTable As DataSet_Hyoujyun.T116DataTable = New DataSet_Hyoujyun.T116DataTable()
            ' The table is created only after the Nothing check has passed, so a missing pattern
            ' never produces an empty result.
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillBy_L000_L004_AND_UNDER_D000_AND_ORVER_D001_M900_LIKE(ByVal dataTable As DataSet_Hyoujyun.T116DataTable, ByVal L000 As Global.System.Nullable(Of Integer), ByVal L004 As Global.System.Nullable(Of Integer), ByVal D000 As Global.System.Nullable(Of Date), ByVal D001 As Global.System.Nullable(Of Date), ByVal M900 As String) As Integer
            ' Uses index 10, the LIKE test on M900. Unlike the A011 search, Nothing does not
            ' throw: it becomes NULL and returns no rows.
            Me.Adapter.SelectCommand = Me.CommandCollection(10)
            ' Apart from the pattern, this sets the same four values at the same indexes as the
            ' index 8 and 9 methods.
            If (L000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (L004.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(L004.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (D000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(D000.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (D001.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(D001.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            ' An empty string is not Nothing and is sent as given. LIKE with an empty pattern
            ' matches only rows whose M900 is an empty string.
            If (M900 Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(4).Value = CType(M900,String)
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy_L000_L004_AND_UNDER_D000_AND_ORVER_D001_M900_LIKE(ByVal L000 As Global.System.Nullable(Of Integer), ByVal L004 As Global.System.Nullable(Of Integer), ByVal D000 As Global.System.Nullable(Of Date), ByVal D001 As Global.System.Nullable(Of Date), ByVal M900 As String) As DataSet_Hyoujyun.T116DataTable
            ' Same query as FillBy_L000_L004_AND_UNDER_D000_AND_ORVER_D001_M900_LIKE, returned in
            ' a new table.
            Me.Adapter.SelectCommand = Me.CommandCollection(10)
            If (L000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (L004.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(L004.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (D000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(D000.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (D001.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(D001.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (M900 Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(4).Value = CType(M900,String)
            End If
            Dim dataTable As DataSet_Hyoujyun.T116DataTable = New DataSet_Hyoujyun.T116DataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillBy_L002_IN_SELECT_L001_FROM_T116_WHERE_M010_IN(ByVal dataTable As DataSet_Hyoujyun.T116DataTable) As Integer
            ' Uses index 11, which takes no parameters. Its result depends only on the fixed names
            ' inside the query text.
            Me.Adapter.SelectCommand = Me.CommandCollection(11)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' The outer query filters only on L004 and L002, so rows of any L000 and any period
            ' can come back.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy_L002_IN_SELECT_L001_FROM_T116_WHERE_M010_IN() As DataSet_Hyoujyun.T116DataTable
            ' Same query as FillBy_L002_IN_SELECT_L001_FROM_T116_WHERE_M010_IN, returned in a new
            ' table.
            Me.Adapter.SelectCommand = Me.CommandCollection(11)
            Dim dataTable As DataSet_Hyoujyun.T116DataTable = New DataSet_Hyoujyun.T116DataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As DataSet_Hyoujyun.T116DataTable) As Integer
            ' Sends each changed row through the insert, update or delete command chosen by its
            ' RowState, and accepts the row's changes on success. Returns the number of rows
            ' saved. A command that affects no row raises DBConcurrencyException; for example,
            ' deleting a row that was already removed, or updating one whose key was changed
            ' elsewhere.
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As DataSet_Hyoujyun) As Integer
            ' Saves only the DataSet table named "T116", through the mapping built in InitAdapter.
            Return Me.Adapter.Update(dataSet, "T116")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            ' The single row is wrapped in an array. A row whose state is Unchanged sends no
            ' command and counts as 0.
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        ''' <summary>
        ''' Passing Nothing throws ArgumentNullException, and an empty array returns 0. Rows are
        ''' written one at a time. If one fails, the rows before it are already written and accepted
        ''' while it and the later rows stay pending. Rolling back a transaction attached through
        ''' Transaction undoes those writes in the database but not their acceptance in the DataSet.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            ' The rows are saved in array order with the same row-state rules as the table
            ' overload.
            Return Me.Adapter.Update(dataRows)
        End Function
        
        ''' <summary>
        ''' The DataObjectMethod attribute marks this as the default Delete method for data-source
        ''' tools.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_B000 As Global.System.Nullable(Of Byte), ByVal Original_L000 As Global.System.Nullable(Of Integer), ByVal Original_L001 As Global.System.Nullable(Of Integer), ByVal Original_D000 As Global.System.Nullable(Of Date), ByVal Original_D001 As Global.System.Nullable(Of Date), ByVal Original_L002 As Global.System.Nullable(Of Integer), ByVal Original_L003 As Global.System.Nullable(Of Integer), ByVal Original_L004 As Global.System.Nullable(Of Integer), ByVal Original_A006 As String, ByVal Original_A007 As String, ByVal Original_A008 As String, ByVal Original_A010 As String) As Integer
            ' Deletes directly by the given original values and returns the number of rows
            ' deleted, 0 when none matched. A null in L000, L001, D000 or D001 matches nothing.
            ' For each other argument, Nothing matches only rows where that column is NULL; it
            ' does not mean "any value". The text columns must match exactly, because the
            ' comparison is "=".
            If (Original_B000.HasValue = true) Then
                ' Flag 0 selects the value comparison. Flag 1 with DBNull selects the IS NULL
                ' branch. Each flag sits just before its value, so the pairs use indexes 0-1, 6-7,
                ' 8-9 and so on.
                Me.Adapter.DeleteCommand.Parameters(0).Value = CType(0,Object)
                ' Example: Original_B000 = 3 sends 0 and 3, so the B000 test reduces to B000 = 3.
                ' Nothing sends 1 and NULL, so only rows whose B000 is NULL qualify.
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_B000.Value,Byte)
            Else
                Me.Adapter.DeleteCommand.Parameters(0).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (Original_L000.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_L000.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (Original_L001.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(Original_L001.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (Original_D000.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_D000.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (Original_D001.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(Original_D001.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (Original_L002.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(Original_L002.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (Original_L003.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(Original_L003.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (Original_L004.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(Original_L004.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            ' Example: Original_A006 = Nothing sends 1 and NULL at indexes 12 and 13, so only rows
            ' whose A006 is NULL are deleted. An empty string sends 0 and the empty value, and
            ' matches only rows holding an empty A006.
            If (Original_A006 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(Original_A006,String)
            End If
            If (Original_A007 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(Original_A007,String)
            End If
            If (Original_A008 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(Original_A008,String)
            End If
            If (Original_A010 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(18).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(18).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(Original_A010,String)
            End If
            ' The state is recorded first so that the connection is closed afterwards only if this
            ' method opened it. A connection the caller opened, for example for a transaction,
            ' stays open.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            ' ConnectionState is a flags value, so Open is tested by masking.
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                ' Open runs before the Try. If it throws, the Finally block never runs, and there
                ' is nothing to close because nothing was opened.
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                ' The provider reports how many rows were affected. Every stored row matching all
                ' the given originals is deleted, so the result can be greater than 1.
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                ' This runs even when ExecuteNonQuery throws, so a connection opened here is never
                ' left open.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
        ''' <summary>
        ''' The DataObjectMethod attribute marks this as the default Insert method for data-source
        ''' tools.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal B000 As Global.System.Nullable(Of Byte), ByVal L000 As Global.System.Nullable(Of Integer), ByVal L001 As Global.System.Nullable(Of Integer), ByVal D000 As Global.System.Nullable(Of Date), ByVal D001 As Global.System.Nullable(Of Date), ByVal L002 As Global.System.Nullable(Of Integer), ByVal L003 As Global.System.Nullable(Of Integer), ByVal L004 As Global.System.Nullable(Of Integer), ByVal A006 As String, ByVal A007 As String, ByVal A008 As String, ByVal A010 As String, ByVal M010 As String, ByVal M900 As String) As Integer
            ' Inserts one row. Nothing in any argument is written as NULL. B000 is a Byte, so its
            ' range is 0 to 255. Returns the number of rows inserted. Nulls or duplicate keys the
            ' table does not allow are refused by the database and surface as an OleDbException.
            If (B000.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(B000.Value,Byte)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (L000.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (L001.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(L001.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (D000.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(D000.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (D001.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(D001.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (L002.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(L002.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (L003.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(L003.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (L004.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(L004.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            ' An empty string is not Nothing. It is written as an empty value, not as NULL.
            If (A006 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(A006,String)
            End If
            If (A007 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(A007,String)
            End If
            If (A008 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(A008,String)
            End If
            If (A010 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(A010,String)
            End If
            If (M010 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(M010,String)
            End If
            If (M900 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(M900,String)
            End If
            ' The connection is opened only when it is not already open, and its earlier state
            ' decides whether it is closed afterwards.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                ' As in Delete, Open happens outside the Try, so a failed Open propagates without
                ' reaching the Finally block.
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                ' The provider's count of inserted rows, 1 when this single-row insert succeeds.
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                ' The connection is closed only if it was closed before the call, even when the
                ' insert throws.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
        ''' <summary>
        ''' The DataObjectMethod attribute marks this as the default Update method. This overload
        ''' and the row-based Update overloads share one UpdateCommand object and its parameter
        ''' values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal B000 As Global.System.Nullable(Of Byte), ByVal L000 As Global.System.Nullable(Of Integer), ByVal L001 As Global.System.Nullable(Of Integer), ByVal D000 As Global.System.Nullable(Of Date), ByVal D001 As Global.System.Nullable(Of Date), ByVal L002 As Global.System.Nullable(Of Integer), ByVal L003 As Global.System.Nullable(Of Integer), ByVal L004 As Global.System.Nullable(Of Integer), ByVal A006 As String, ByVal A007 As String, ByVal A008 As String, ByVal A010 As String, ByVal M010 As String, ByVal M900 As String, ByVal Original_L000 As Global.System.Nullable(Of Integer), ByVal Original_L001 As Global.System.Nullable(Of Integer), ByVal Original_D000 As Global.System.Nullable(Of Date), ByVal Original_D001 As Global.System.Nullable(Of Date)) As Integer
            ' Overwrites all fourteen columns of the row found by the Original_ arguments. Nothing
            ' writes NULL; it does not leave the column as it was, so pass the current value for
            ' any column that should keep it. A null among the Original_ arguments matches no row.
            ' Returns 0 when no row was found.
            If (B000.HasValue = true) Then
                ' For example, to extend a row's period from 2021-03-31 to 2022-03-31, pass
                ' 2022-03-31 as D001 and 2021-03-31 as Original_D001, with L000, L001 and D000
                ' equal to their Original_ counterparts.
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(B000.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (L000.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (L001.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(L001.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (D000.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(D000.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (D001.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(D001.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (L002.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(L002.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (L003.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(L003.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (L004.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(L004.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (A006 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(A006,String)
            End If
            If (A007 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(A007,String)
            End If
            If (A008 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(A008,String)
            End If
            If (A010 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(A010,String)
            End If
            If (M010 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(M010,String)
            End If
            If (M900 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(M900,String)
            End If
            ' Indexes 14 to 17 fill the WHERE placeholders, in the order L000, L001, D000, D001.
            If (Original_L000.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Original_L000.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (Original_L001.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Original_L001.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (Original_D000.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Original_D000.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (Original_D001.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(Original_D001.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            ' The connection is closed afterwards only if it was closed before, so a caller's open
            ' connection or transaction is left as it was.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                ' Every stored row sharing the four Original_ values is overwritten with the same
                ' fourteen values, and the returned count includes each of them.
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    ' A caller that opens the connection before several direct calls makes the
                    ' recorded state Open, so the connection stays open between those calls.
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
