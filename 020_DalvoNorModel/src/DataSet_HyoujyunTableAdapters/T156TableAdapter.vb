Option Strict Off
Option Explicit On

Imports System
Imports System.Data

Namespace DataSet_HyoujyunTableAdapters
    
    ''' <summary>
    ''' An instance keeps one adapter, one connection, one optional transaction and four query
    ''' commands. Every call reuses them, so calls on the same instance share SelectCommand and its
    ''' parameter values.
    ''' </summary>
    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.ComponentModel.ToolboxItem(true),  _
     System.ComponentModel.DataObjectAttribute(true),  _
     System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class T156TableAdapter
        Inherits System.ComponentModel.Component
        
        ''' <summary>
        ''' Holds the data adapter that carries the table mapping and the insert, update and delete
        ''' commands. It stays Nothing until Adapter is first read, and code in this class reaches
        ''' it only through that property. WithEvents lets Handles clauses in this class subscribe
        ''' to the adapter's events, such as RowUpdated. SelectCommand on this adapter is not set by
        ''' InitAdapter; each Fill and GetData method assigns one of the four query commands to it
        ''' just before reading.
        ''' </summary>
        Private WithEvents _adapter As System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' Holds the one connection that every command of this instance uses, the three write
        ''' commands and the four query commands alike. Opening or closing it therefore affects
        ''' every method. It is created on first read of Connection from the application setting, or
        ''' assigned by code in the assembly through the Connection setter. Fill and GetData leave
        ''' its opening to the data adapter. Insert, Update and Delete with explicit values open it
        ''' themselves when it is closed.
        ''' </summary>
        Private _connection As System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' When this is Nothing, commands run without a transaction. It is applied to commands only
        ''' through the Transaction setter.
        ''' </summary>
        Private _transaction As System.Data.OleDb.OleDbTransaction
        
        ''' <summary>
        ''' Four query commands at indexes 0 to 3, created together on first read of
        ''' CommandCollection. Their parameter values stay bound after a call returns, because each
        ''' method only overwrites the slots it needs. Every method that uses a command writes all
        ''' of that command's slots before running it, so no value from an earlier call reaches the
        ''' database. The array length, four, is what the Connection and Transaction setters loop
        ''' over.
        ''' </summary>
        Private _commandCollection() As System.Data.OleDb.OleDbCommand
        
        ''' <summary>
        ''' This decides whether Fill methods empty the target table first. It has no effect on
        ''' GetData methods.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        ''' <summary>
        ''' Construction does no database work. The connection, the adapter and the command array
        ''' are each created on first use, so creating an instance never fails on a bad connection
        ''' setting. The first Fill, GetData, Insert, Update or Delete call is where such a failure
        ''' would surface.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' The default empties the target table before each Fill.
            Me.ClearBeforeFill = true
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As System.Data.OleDb.OleDbDataAdapter
            Get
                ' The adapter is built on first use, together with its mapping and write commands.
                ' Building it reads Connection, so it may also create the connection.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                ' After the first read this always returns the same adapter object. Settings made
                ' on it, such as a changed write command or its Transaction, therefore persist for
                ' the life of the instance.
                Return Me._adapter
            End Get
        End Property
        
        ''' <summary>
        ''' The getter never returns Nothing. If the setter stores Nothing, the next read builds a
        ''' fresh connection from the setting, but the commands keep the Nothing the setter gave
        ''' them until the setter runs again. Friend access limits swapping the connection to code
        ''' in this assembly. This is the route for pointing the adapter at a connection another
        ''' part of the program already holds.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Property Connection() As System.Data.OleDb.OleDbConnection
            Get
                ' The first read anywhere, from a property or from InitAdapter or
                ' InitCommandCollection, creates the connection. InitConnection only assigns the
                ' connection string and leaves the connection closed.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' _connection is stored before the adapter is touched. Reading Me.Adapter may run
                ' InitAdapter, which reads Me.Connection, so the commands it builds already get
                ' the new value.
                Me._connection = value
                ' Reading Me.Adapter builds the adapter if needed, so the adapter itself is never
                ' Nothing here. After InitAdapter the three write commands exist too, so these
                ' tests only skip a command that code with access to Adapter has set to Nothing.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                ' The loop covers all four query commands, so later Fill and GetData calls use the
                ' new connection.
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        ' The CType changes nothing at run time, since the array is already typed
                        ' as OleDbCommand. Each entry keeps its parameters and their values; only
                        ' its Connection is replaced.
                        CType(Me.CommandCollection(i),System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        ''' <summary>
        ''' The setter only attaches the transaction to the commands. Beginning, committing and
        ''' rolling it back are left to the caller, and the commands keep the reference until this
        ''' property is set again. Setting Nothing detaches all seven commands. Friend access limits
        ''' this to code in the same assembly.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Property Transaction() As System.Data.OleDb.OleDbTransaction
            Get
                Return Me._transaction
            End Get
            Set
                ' Every query command gets the transaction too, so Fill and GetData run inside it.
                ' ADO.NET requires a command's transaction to belong to that command's connection,
                ' so Connection must already refer to the transaction's connection.
                Me._transaction = value
                ' Unlike the Connection setter, this loop does not test entries for Nothing.
                ' Reading CommandCollection builds all four commands before the loop indexes them,
                ' so every entry exists when it is assigned.
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                ' The insert, update and delete commands that Update uses also join the
                ' transaction, so row-by-row writes commit or roll back with it.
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
        ''' Protected, so derived classes can read the four commands and change their text or
        ''' parameters, while the array itself stays at four entries. Each entry carries the
        ''' connection that was current when it was built, or the one the Connection setter gave it
        ''' later.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As System.Data.OleDb.OleDbCommand()
            Get
                ' The commands are built on first read. The Connection and Transaction setters
                ' read this property too, so setting either one builds the commands.
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        ''' <summary>
        ''' The value is stored per instance. A change therefore holds for every later Fill call on
        ''' this instance until it is set again, and it never affects GetData, Insert, Update or
        ''' Delete.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        ''' <summary>
        ''' Runs once per instance, from the Adapter getter when _adapter is Nothing. It creates the
        ''' table mapping and the delete, insert and update commands, in that order, each bound to
        ''' Me.Connection. It sets no SelectCommand. The parameter lists built here fix the index
        ''' numbers that Delete, Insert and the explicit Update fill by hand, so the two places must
        ''' change together.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As System.Data.Common.DataTableMapping = New System.Data.Common.DataTableMapping()
            ' "Table" is the name DataAdapter.Fill gives to the first result set. This mapping
            ' sends it into T156 and renames each database column, such as B000, to its data-table
            ' column, such as B000_制御. The typed table must have columns named as on the
            ' right-hand side.
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "T156"
            ' Renaming a column on either side requires the same change in this mapping, or filled
            ' values and written parameters lose their column.
            tableMapping.ColumnMappings.Add("B000", "B000_制御")
            tableMapping.ColumnMappings.Add("L000", "L000_設計書No")
            ' L000, L001, D000 and D001 are the four columns that the update's WHERE clause and
            ' query command 1 use to locate rows. They are also the only delete conditions without
            ' a null flag.
            tableMapping.ColumnMappings.Add("L001", "L001_カウントNo")
            tableMapping.ColumnMappings.Add("D000", "D000_運用開始年月")
            tableMapping.ColumnMappings.Add("D001", "D001_有効終了年月")
            ' L002 and L004 appear, together with L000, as filters in query commands 2 and 3.
            tableMapping.ColumnMappings.Add("L002", "L002_親No")
            tableMapping.ColumnMappings.Add("L003", "L003_行")
            tableMapping.ColumnMappings.Add("L004", "L004_0階層1明細")
            tableMapping.ColumnMappings.Add("A006", "A006_区分")
            tableMapping.ColumnMappings.Add("A007", "A007_標準ユーザー")
            tableMapping.ColumnMappings.Add("A008", "A008_Type")
            tableMapping.ColumnMappings.Add("A010", "A010_単価表ID")
            ' M010 and M900 are written by insert and update but appear in no WHERE clause of any
            ' command, so their values never decide which row is found.
            tableMapping.ColumnMappings.Add("M010", "M010_階層名")
            tableMapping.ColumnMappings.Add("M900", "M900_M_予備1")
            ' Once added to the adapter's TableMappings, the mapping applies to every Fill and
            ' Update the adapter runs, whichever query command is set as SelectCommand at the
            ' time.
            Me._adapter.TableMappings.Add(tableMapping)
            ' The delete and update commands get the connection here. The Connection setter later
            ' moves them to any replacement connection.
            Me._adapter.DeleteCommand = New System.Data.OleDb.OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' The delete matches a row only when every listed column equals its original value.
            ' M010 and M900 are not in the condition, so a row that differs from the caller's copy
            ' only in those two columns is still deleted. Each nullable column is tested through
            ' two markers, a flag and then a value. With flag 1 and a null value, "? = 1 AND col
            ' IS NULL" is true for a null column. With flag 0, only the plain equality can match.
            ' L000, L001, D000 and D001 have no flag, so a null original in any of them matches no
            ' row.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM `T156` WHERE (((? = 1 AND `B000` IS NULL) OR (`B000` = ?)) AND (`L00"& _ 
                "0` = ?) AND (`L001` = ?) AND (`D000` = ?) AND (`D001` = ?) AND ((? = 1 AND `L002"& _ 
                "` IS NULL) OR (`L002` = ?)) AND ((? = 1 AND `L003` IS NULL) OR (`L003` = ?)) AND "& _ 
                "((? = 1 AND `L004` IS NULL) OR (`L004` = ?)) AND ((? = 1 AND `A006` IS NULL) OR ("& _ 
                "`A006` = ?)) AND ((? = 1 AND `A007` IS NULL) OR (`A007` = ?)) AND ((? = 1 AND `A"& _ 
                "008` IS NULL) OR (`A008` = ?)) AND ((? = 1 AND `A010` IS NULL) OR (`A010` = ?)))"& _ 
                ""
            ' Worked example of the null pair for a nullable column: an original L003 of 4 binds
            ' flag 0 and value 4, so "(0 = 1 AND L003 IS NULL) OR (L003 = 4)" reduces to L003 = 4.
            ' An original L003 that is null binds flag 1 and DBNull, so the condition reduces to
            ' L003 IS NULL.
            Me._adapter.DeleteCommand.CommandType = System.Data.CommandType.Text
            ' OLE DB binds "?" markers by position and ignores parameter names, so these twenty
            ' entries must stay in the order of the markers in the text above. Index 0 and 1 are
            ' the B000 flag and value, indexes 2 to 5 are L000, L001, D000 and D001, and indexes 6
            ' to 19 are flag/value pairs for L002, L003, L004, A006, A007, A008 and A010. The true
            ' argument on each IsNull_ entry makes the adapter set the flag to 1 when the original
            ' value is null, and to 0 otherwise.
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_B000", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "B000", System.Data.DataRowVersion.Original, true, Nothing))
            ' UnsignedTinyInt matches the Nullable(Of Byte) argument of Delete and the B000
            ' parameters of the insert and update commands. For an original B000 of 1, the pair at
            ' indexes 0 and 1 binds 0 and 1, so the first condition becomes B000 = 1.
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_B000", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "B000", System.Data.DataRowVersion.Original, false, Nothing))
            ' These key parameters read the Original row version, so a row whose keys were edited
            ' in memory is still deleted under the keys it was loaded with.
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_L000", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L000", System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_L001", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L001", System.Data.DataRowVersion.Original, false, Nothing))
            ' The dates are compared by equality, so the bound value must equal the stored date
            ' and time exactly for the row to match.
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_D000", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D000", System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_D001", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D001", System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_L002", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L002", System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_L002", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L002", System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_L003", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L003", System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_L003", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L003", System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_L004", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L004", System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_L004", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L004", System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_A006", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A006", System.Data.DataRowVersion.Original, true, Nothing))
            ' The text columns A006, A007, A008 and A010 are bound as VarWChar, with size 0 as on
            ' the insert command.
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_A006", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A006", System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_A007", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A007", System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_A007", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A007", System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_A008", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A008", System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_A008", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A008", System.Data.DataRowVersion.Original, false, Nothing))
            ' A010 is the last pair, at indexes 18 and 19. Delete fills the same indexes by hand,
            ' flag first and value second, so the order here and there must stay aligned.
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_A010", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A010", System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_A010", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A010", System.Data.DataRowVersion.Original, false, Nothing))
            ' All fourteen selected columns are listed. A null in the row is therefore inserted as
            ' an explicit NULL, not left to a database default.
            Me._adapter.InsertCommand = New System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' Fourteen markers, one per column in the listed order. The parameters below, at
            ' indexes 0 to 13, follow the same order, since OLE DB binds by position.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `T156` (`B000`, `L000`, `L001`, `D000`, `D001`, `L002`, `L003`, `L00"& _ 
                "4`, `A006`, `A007`, `A008`, `A010`, `M010`, `M900`) VALUES (?, ?, ?, ?, ?, ?, ?, "& _ 
                "?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = System.Data.CommandType.Text
            ' Insert parameters read the Current row version, so the values sent are the row's
            ' values as edited.
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("B000", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "B000", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("L000", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L000", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("L001", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L001", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("D000", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D000", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("D001", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D001", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("L002", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L002", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("L003", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L003", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("L004", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L004", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("A006", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A006", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("A007", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A007", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("A008", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A008", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("A010", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A010", System.Data.DataRowVersion.Current, false, Nothing))
            ' M010 and M900 are LongVarWChar here, while the update command declares them as WChar
            ' of size 1024. A change to these columns' type has to be made in both commands.
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("M010", System.Data.OleDb.OleDbType.LongVarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "M010", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("M900", System.Data.OleDb.OleDbType.LongVarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "M900", System.Data.DataRowVersion.Current, false, Nothing))
            ' Because the WHERE clause ignores non-key columns, Update(dataTable) raises
            ' DBConcurrencyException for a modified row only when no row in the table has that
            ' row's original four keys.
            Me._adapter.UpdateCommand = New System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' SET takes fourteen current values at indexes 0 to 13, and WHERE takes four original
            ' key values at indexes 14 to 17. The row is found only by the original L000, L001,
            ' D000 and D001. A key changed in the row is therefore written to the row found under
            ' its old key, and the other columns are overwritten whatever the table holds for
            ' them. The literal is split in the middle of names, for example "D0" and "00". Only
            ' the joined string reaches the database.
            Me._adapter.UpdateCommand.CommandText = "UPDATE      T156"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SET           B000 = ?, L000 = ?, L001 = ?, D0"& _ 
                "00 = ?, D001 = ?, L002 = ?, L003 = ?, L004 = ?, A006 = ?, A007 = ?, A008 = ?, A0"& _ 
                "10 = ?, M010 = ?, M900 = ?"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE       (L000 = ?) AND (L001 = ?) AND (D000"& _ 
                " = ?) AND (D001 = ?)"
            Me._adapter.UpdateCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("B000", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "B000", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("L000", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L000", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("L001", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L001", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("D000", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D000", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("D001", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D001", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("L002", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L002", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("L003", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L003", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("L004", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L004", System.Data.DataRowVersion.Current, false, Nothing))
            ' A006, A007 and A008 are declared as WChar of size 1, A010 of size 30, and M010 and
            ' M900 of size 1024. The insert and delete parameters instead pass size 0 and take the
            ' length from each value. A change in column width therefore concerns this command's
            ' sizes and not the others'.
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("A006", System.Data.OleDb.OleDbType.WChar, 1, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A006", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("A007", System.Data.OleDb.OleDbType.WChar, 1, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A007", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("A008", System.Data.OleDb.OleDbType.WChar, 1, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A008", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("A010", System.Data.OleDb.OleDbType.WChar, 30, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "A010", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("M010", System.Data.OleDb.OleDbType.WChar, 1024, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "M010", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("M900", System.Data.OleDb.OleDbType.WChar, 1024, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "M900", System.Data.DataRowVersion.Current, false, Nothing))
            ' These four read the Original row version, while the SET parameters above read
            ' Current. If the versions were swapped, an edited key would look for a row stored
            ' under its new key, which does not exist yet.
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_L000", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L000", System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_L001", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L001", System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_D000", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D000", System.Data.DataRowVersion.Original, false, Nothing))
            ' D001 is the last marker, index 17. The explicit Update method fills indexes 14 to 17
            ' by hand in this same order: L000, L001, D000, D001.
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_D001", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D001", System.Data.DataRowVersion.Original, false, Nothing))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitConnection()
            ' A new OleDbConnection starts Closed. Fill and GetData rely on the data adapter,
            ' which opens a closed connection for the read and closes it again. Insert, Update and
            ' Delete with explicit values open and close it themselves.
            Me._connection = New System.Data.OleDb.OleDbConnection()
            ' The connection string is read once, when the connection is first created. A later
            ' change to the setting does not reach a connection that already exists.
            Me._connection.ConnectionString = My.MySettings.Default.Ct標準ConnectionString
        End Sub
        
        ''' <summary>
        ''' Called once, from the CommandCollection getter, when the array is Nothing. Each command
        ''' gets the connection current at that moment, and the Connection setter can repoint it
        ''' later.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' An upper bound of 3 gives four commands, at indexes 0 to 3. Index 0 reads the whole
            ' table, 1 filters by L000/L001/D000/D001, 2 by L000/L002/L004, and 3 by L000/L004.
            ' Each Fill and GetData method picks its command by this index, so inserting or
            ' reordering entries breaks those methods.
            Me._commandCollection = New System.Data.OleDb.OleDbCommand(3) {}
            ' All four commands select the same fourteen columns in the same order, so the one
            ' table mapping built in InitAdapter serves every Fill and GetData method.
            Me._commandCollection(0) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            ' Command 0 has no parameters and no ORDER BY, so the rows arrive in whatever order
            ' the database returns them. The same holds for commands 1 to 3.
            Me._commandCollection(0).CommandText = "SELECT B000, L000, L001, D000, D001, L002, L003, L004, A006, A007, A008, A010, M0"& _ 
                "10, M900 FROM T156"
            Me._commandCollection(0).CommandType = System.Data.CommandType.Text
            Me._commandCollection(1) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            ' A null argument binds DBNull. "col = NULL" is never true in SQL, so passing Nothing
            ' for any of the four keys returns no rows; it does not drop that filter.
            Me._commandCollection(1).CommandText = "SELECT B000, L000, L001, D000, D001, L002, L003, L004, A006, A007, A008, A010, M0"& _ 
                "10, M900 FROM T156"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE L000=? AND L001=? AND D000=? AND D001=?"
            Me._commandCollection(1).CommandType = System.Data.CommandType.Text
            ' The order of these parameters must follow the order of the "?" markers in the WHERE
            ' text above, because OLE DB ignores the names.
            Me._commandCollection(1).Parameters.Add(New System.Data.OleDb.OleDbParameter("L000", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L000", System.Data.DataRowVersion.Current, false, Nothing))
            ' The SourceColumn and Current version set on these parameters take effect only when
            ' the adapter binds values from a row. The query methods set each Value directly, so
            ' here the parameters serve as typed slots.
            Me._commandCollection(1).Parameters.Add(New System.Data.OleDb.OleDbParameter("L001", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L001", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(1).Parameters.Add(New System.Data.OleDb.OleDbParameter("D000", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D000", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(1).Parameters.Add(New System.Data.OleDb.OleDbParameter("D001", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "D001", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            ' As with the key query, a null for L000, L002 or L004 yields an empty result, not a
            ' wider one.
            Me._commandCollection(2).CommandText = "SELECT B000, L000, L001, D000, D001, L002, L003, L004, A006, A007, A008, A010, M0"& _ 
                "10, M900 FROM T156"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE L000=? AND L002=? AND L004=?"
            Me._commandCollection(2).CommandType = System.Data.CommandType.Text
            ' Parameter 0 of commands 1, 2 and 3 is L000 each time, so every filtered query is
            ' limited to one L000 value.
            Me._commandCollection(2).Parameters.Add(New System.Data.OleDb.OleDbParameter("L000", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L000", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2).Parameters.Add(New System.Data.OleDb.OleDbParameter("L002", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L002", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2).Parameters.Add(New System.Data.OleDb.OleDbParameter("L004", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L004", System.Data.DataRowVersion.Current, false, Nothing))
            ' Command 3 is command 2 without the L002 filter. Its result contains every row that
            ' command 2 returns for the same L000 and L004, whatever L002 holds, and also rows
            ' where L002 is null.
            Me._commandCollection(3) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT B000, L000, L001, D000, D001, L002, L003, L004, A006, A007, A008, A010, M0"& _ 
                "10, M900 FROM T156"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE L000=? AND L004=?"
            Me._commandCollection(3).CommandType = System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New System.Data.OleDb.OleDbParameter("L000", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L000", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3).Parameters.Add(New System.Data.OleDb.OleDbParameter("L004", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L004", System.Data.DataRowVersion.Current, false, Nothing))
        End Sub
        
        ''' <summary>
        ''' The DataObjectMethod attribute with true marks this as the default Fill method for
        ''' design-time data-source tools. It has no effect at run time.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet_Hyoujyun.T156DataTable) As Integer
            ' Every Fill and GetData call shares one adapter, so each call replaces SelectCommand
            ' before it reads.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' ClearBeforeFill is true by default. Set it to false to add the fetched rows to those
            ' already in the table.
            If (Me.ClearBeforeFill = true) Then
                ' Clear removes the rows outright instead of marking them Deleted, so a later
                ' Update sends no delete for them. Pending changes held in those rows are lost.
                dataTable.Clear
            End If
            ' DataAdapter.Fill returns the number of rows added or refreshed.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' The DataObjectMethod attribute marks this as the default Select method for design-time
        ''' data-source tools. It reads the whole table through command 0.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As DataSet_Hyoujyun.T156DataTable
            ' The table is new and empty, so ClearBeforeFill has no effect here.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' A new table is made on each call, so the caller owns the result and later calls
            ' never change a table returned earlier.
            Dim dataTable As DataSet_Hyoujyun.T156DataTable = New DataSet_Hyoujyun.T156DataTable()
            ' The row count returned by Fill is discarded. Rows.Count on the returned table gives
            ' the same number for a fresh table.
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillBy_L000_L001_D000_D001(ByVal dataTable As DataSet_Hyoujyun.T156DataTable, ByVal L000 As System.Nullable(Of Integer), ByVal L001 As System.Nullable(Of Integer), ByVal D000 As System.Nullable(Of Date), ByVal D001 As System.Nullable(Of Date)) As Integer
            ' Each parameter is set by its index in command 1's marker order, which is L000, L001,
            ' D000, D001.
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            ' For example, L000 = 10, L001 = 2 and two dates bind 10, 2 and the two dates at
            ' indexes 0 to 3, and only rows whose four columns all equal these values are read.
            ' Each slot is written in both branches, so nothing stays bound from an earlier call.
            If (L000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = System.DBNull.Value
            End If
            If (L001.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(L001.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = System.DBNull.Value
            End If
            If (D000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(D000.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = System.DBNull.Value
            End If
            If (D001.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(D001.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = System.DBNull.Value
            End If
            ' Clearing comes after the parameters are bound but before the read. If the read
            ' throws, the table has already been emptied.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' DataAdapter.Fill opens the connection when it is closed and closes it again
            ' afterwards, and it leaves an already open connection open.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy_L000_L001_D000_D001(ByVal L000 As System.Nullable(Of Integer), ByVal L001 As System.Nullable(Of Integer), ByVal D000 As System.Nullable(Of Date), ByVal D001 As System.Nullable(Of Date)) As DataSet_Hyoujyun.T156DataTable
            ' Same slots and order as FillBy_L000_L001_D000_D001. Since the command object is
            ' shared, the bound values stay on it after the call returns, until the next method
            ' that uses command 1 overwrites them.
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (L000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = System.DBNull.Value
            End If
            If (L001.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(L001.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = System.DBNull.Value
            End If
            If (D000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(D000.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = System.DBNull.Value
            End If
            If (D001.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(D001.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = System.DBNull.Value
            End If
            Dim dataTable As DataSet_Hyoujyun.T156DataTable = New DataSet_Hyoujyun.T156DataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillBy_L000_L002_L004(ByVal dataTable As DataSet_Hyoujyun.T156DataTable, ByVal L000 As System.Nullable(Of Integer), ByVal L002 As System.Nullable(Of Integer), ByVal L004 As System.Nullable(Of Integer)) As Integer
            ' Parameters 0 to 2 correspond to L000, L002 and L004 in that order.
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            ' For example, L000 = 3, L002 = 7 and L004 = 0 bind 3, 7 and 0 at indexes 0 to 2, and
            ' the read returns only rows where all three columns equal these values.
            If (L000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = System.DBNull.Value
            End If
            If (L002.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(L002.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = System.DBNull.Value
            End If
            If (L004.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(L004.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = System.DBNull.Value
            End If
            ' As in the other Fill methods, the table is cleared only after every parameter is
            ' bound.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy_L000_L002_L004(ByVal L000 As System.Nullable(Of Integer), ByVal L002 As System.Nullable(Of Integer), ByVal L004 As System.Nullable(Of Integer)) As DataSet_Hyoujyun.T156DataTable
            ' Assigning command 2 replaces whatever SelectCommand an earlier call left on the
            ' shared adapter. Because each query method binds every slot of its own command, the
            ' order in which methods are called on one instance does not change their results.
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            If (L000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = System.DBNull.Value
            End If
            If (L002.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(L002.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = System.DBNull.Value
            End If
            If (L004.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(L004.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = System.DBNull.Value
            End If
            Dim dataTable As DataSet_Hyoujyun.T156DataTable = New DataSet_Hyoujyun.T156DataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillBy_L000_L004(ByVal dataTable As DataSet_Hyoujyun.T156DataTable, ByVal L000 As System.Nullable(Of Integer), ByVal L004 As System.Nullable(Of Integer)) As Integer
            ' Parameters 0 and 1 correspond to L000 and L004 in that order.
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            ' For example, L000 = 3 and L004 = 1 bind 3 and 1 at indexes 0 and 1, and the read
            ' returns every row with those two values, whatever L001, D000, D001 or L002 hold.
            If (L000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = System.DBNull.Value
            End If
            If (L004.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(L004.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = System.DBNull.Value
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy_L000_L004(ByVal L000 As System.Nullable(Of Integer), ByVal L004 As System.Nullable(Of Integer)) As DataSet_Hyoujyun.T156DataTable
            ' Same command and slot order as FillBy_L000_L004, but the result is a new table and
            ' ClearBeforeFill is not read.
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            If (L000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = System.DBNull.Value
            End If
            If (L004.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(L004.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = System.DBNull.Value
            End If
            Dim dataTable As DataSet_Hyoujyun.T156DataTable = New DataSet_Hyoujyun.T156DataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Inserts read the row's Current values, while deletes and the update's WHERE read
        ''' Original values. The adapter accepts each row that is written successfully, so a second
        ''' Update on the same table sends nothing for that row. Rows that fail keep their changes.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As DataSet_Hyoujyun.T156DataTable) As Integer
            ' Rows are sent according to their RowState. Added rows use InsertCommand, modified
            ' rows UpdateCommand, and deleted rows DeleteCommand; unchanged rows are skipped. If
            ' an update or delete affects no row, the adapter raises DBConcurrencyException unless
            ' ContinueUpdateOnError is set. The result is the number of rows written successfully.
            Return Me.Adapter.Update(dataTable)
        End Function
        
        ''' <summary>
        ''' The string "T156" names the table of the set to write. If the set has no table by that
        ''' name, the adapter throws instead of writing.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As DataSet_Hyoujyun) As Integer
            ' Only the T156 table of the set is written; other tables in the set are left
            ' untouched.
            Return Me.Adapter.Update(dataSet, "T156")
        End Function
        
        ''' <summary>
        ''' An Unchanged row is skipped, and the call then returns 0.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As System.Data.DataRow) As Integer
            ' A single row is wrapped in a one-element array, so it follows the same path as a row
            ' array.
            Return Me.Adapter.Update(New System.Data.DataRow() {dataRow})
        End Function
        
        ''' <summary>
        ''' An empty array sends nothing and returns 0. Each row goes through the same mapping and
        ''' commands as in Update(dataTable).
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As System.Data.DataRow) As Integer
            ' Only the given rows are sent, each according to its own RowState.
            Return Me.Adapter.Update(dataRows)
        End Function
        
        ''' <summary>
        ''' Runs the delete command directly, without any DataRow. The caller supplies each original
        ''' value, and a result of 0 raises no concurrency error here. DBConcurrencyException comes
        ''' only from the adapter's Update methods. M010 and M900 take no argument because the
        ''' delete condition does not use them.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete( _
                    ByVal Original_B000 As System.Nullable(Of Byte),  _
                    ByVal Original_L000 As System.Nullable(Of Integer),  _
                    ByVal Original_L001 As System.Nullable(Of Integer),  _
                    ByVal Original_D000 As System.Nullable(Of Date),  _
                    ByVal Original_D001 As System.Nullable(Of Date),  _
                    ByVal Original_L002 As System.Nullable(Of Integer),  _
                    ByVal Original_L003 As System.Nullable(Of Integer),  _
                    ByVal Original_L004 As System.Nullable(Of Integer),  _
                    ByVal Original_A006 As String,  _
                    ByVal Original_A007 As String,  _
                    ByVal Original_A008 As String,  _
                    ByVal Original_A010 As String) As Integer
            ' Flag 0 with the value asks for equality. Flag 1 with DBNull asks for a null match,
            ' as laid out in the delete text.
            If (Original_B000.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(0).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_B000.Value,Byte)
            Else
                Me.Adapter.DeleteCommand.Parameters(0).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(1).Value = System.DBNull.Value
            End If
            ' The four key columns have no flag. A missing value here binds DBNull, which no row
            ' equals, so nothing is deleted.
            If (Original_L000.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_L000.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(2).Value = System.DBNull.Value
            End If
            If (Original_L001.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(Original_L001.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = System.DBNull.Value
            End If
            If (Original_D000.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_D000.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(4).Value = System.DBNull.Value
            End If
            If (Original_D001.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(Original_D001.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = System.DBNull.Value
            End If
            If (Original_L002.HasValue = true) Then
                ' Indexes 6 to 11 hold the L002, L003 and L004 pairs, flag first, following the
                ' marker order of the delete text.
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(Original_L002.Value,Integer)
            Else
                ' With Original_L002 missing, the pair binds 1 and DBNull, so only rows whose L002
                ' is NULL match. A row with L002 = 4 is then not deleted.
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(7).Value = System.DBNull.Value
            End If
            If (Original_L003.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(Original_L003.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(9).Value = System.DBNull.Value
            End If
            If (Original_L004.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(Original_L004.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(11).Value = System.DBNull.Value
            End If
            ' String arguments use Nothing rather than HasValue to mean null. Nothing matches only
            ' a null column; any other string is compared for equality.
            If (Original_A006 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(13).Value = System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(Original_A006,String)
            End If
            If (Original_A007 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(15).Value = System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(Original_A007,String)
            End If
            If (Original_A008 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(17).Value = System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(Original_A008,String)
            End If
            If (Original_A010 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(18).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(19).Value = System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(18).Value = CType(0,Object)
                ' A010 fills indexes 18 and 19, the last pair. All twenty slots are written on
                ' every call, so no value from an earlier Delete stays bound.
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(Original_A010,String)
            End If
            ' The state is captured before any open, so the Finally block closes only a connection
            ' this call opened. A connection the caller opened, for example to hold a transaction
            ' across several calls, stays open. The And test counts any state that includes Open
            ' as open.
            Dim previousConnectionState As System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And System.Data.ConnectionState.Open)  _
                        <> System.Data.ConnectionState.Open) Then
                ' If Open throws, the Try block has not begun, so the Finally block does not run
                ' and no close is attempted.
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                ' This is the number of rows removed. It is 0 when no row matched every original
                ' value.
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
        ''' <summary>
        ''' Runs the insert command directly with the given values, outside any DataTable. No typed
        ''' table is changed, so a later Fill or GetData is needed to see the new row in memory.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal B000 As System.Nullable(Of Byte),  _
                    ByVal L000 As System.Nullable(Of Integer),  _
                    ByVal L001 As System.Nullable(Of Integer),  _
                    ByVal D000 As System.Nullable(Of Date),  _
                    ByVal D001 As System.Nullable(Of Date),  _
                    ByVal L002 As System.Nullable(Of Integer),  _
                    ByVal L003 As System.Nullable(Of Integer),  _
                    ByVal L004 As System.Nullable(Of Integer),  _
                    ByVal A006 As String,  _
                    ByVal A007 As String,  _
                    ByVal A008 As String,  _
                    ByVal A010 As String,  _
                    ByVal M010 As String,  _
                    ByVal M900 As String) As Integer
            ' A missing value or Nothing writes NULL. Values go in parameter order 0 to 13, which
            ' matches the column list of the insert text.
            If (B000.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(B000.Value,Byte)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = System.DBNull.Value
            End If
            If (L000.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = System.DBNull.Value
            End If
            If (L001.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(L001.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = System.DBNull.Value
            End If
            If (D000.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(D000.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = System.DBNull.Value
            End If
            If (D001.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(D001.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = System.DBNull.Value
            End If
            If (L002.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(L002.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = System.DBNull.Value
            End If
            If (L003.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(L003.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = System.DBNull.Value
            End If
            If (L004.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(L004.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = System.DBNull.Value
            End If
            ' Strings use Nothing for NULL. Any other string is passed as it is, with its length
            ' taken from the value because the insert parameters declare size 0.
            If (A006 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(A006,String)
            End If
            If (A007 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(A007,String)
            End If
            If (A008 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(A008,String)
            End If
            If (A010 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(A010,String)
            End If
            If (M010 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(M010,String)
            End If
            If (M900 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = System.DBNull.Value
            Else
                ' M900 fills index 13, the last slot. All fourteen slots are written on every
                ' call, so nothing carries over from a previous insert.
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(M900,String)
            End If
            ' The state check and the Finally block work as in Delete: the connection is closed
            ' afterwards only if it was Closed before the call.
            Dim previousConnectionState As System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And System.Data.ConnectionState.Open)  _
                        <> System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                ' This is the number of rows inserted.
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
        ''' <summary>
        ''' Runs the update command directly. Unlike Update(dataTable), a result of 0 raises no
        ''' exception, so the caller has to check the returned count. All fourteen columns are
        ''' written, so a column the caller does not mean to change must be passed with its current
        ''' value, or it becomes NULL.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal B000 As System.Nullable(Of Byte),  _
                    ByVal L000 As System.Nullable(Of Integer),  _
                    ByVal L001 As System.Nullable(Of Integer),  _
                    ByVal D000 As System.Nullable(Of Date),  _
                    ByVal D001 As System.Nullable(Of Date),  _
                    ByVal L002 As System.Nullable(Of Integer),  _
                    ByVal L003 As System.Nullable(Of Integer),  _
                    ByVal L004 As System.Nullable(Of Integer),  _
                    ByVal A006 As String,  _
                    ByVal A007 As String,  _
                    ByVal A008 As String,  _
                    ByVal A010 As String,  _
                    ByVal M010 As String,  _
                    ByVal M900 As String,  _
                    ByVal Original_L000 As System.Nullable(Of Integer),  _
                    ByVal Original_L001 As System.Nullable(Of Integer),  _
                    ByVal Original_D000 As System.Nullable(Of Date),  _
                    ByVal Original_D001 As System.Nullable(Of Date)) As Integer
            ' A missing value writes NULL into that column. The SET and WHERE parts are filled
            ' separately, so new keys at indexes 1 to 4 can differ from the original keys at 14 to
            ' 17.
            If (B000.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(B000.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = System.DBNull.Value
            End If
            ' For example, moving a row from L000 = 1 to L000 = 2 passes L000 = 2 and
            ' Original_L000 = 1, with the other three keys given the same value in both places.
            ' The WHERE clause finds the row under 1, and SET writes 2.
            If (L000.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = System.DBNull.Value
            End If
            If (L001.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(L001.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = System.DBNull.Value
            End If
            If (D000.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(D000.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = System.DBNull.Value
            End If
            If (D001.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(D001.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = System.DBNull.Value
            End If
            If (L002.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(L002.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = System.DBNull.Value
            End If
            If (L003.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(L003.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = System.DBNull.Value
            End If
            If (L004.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(L004.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = System.DBNull.Value
            End If
            If (A006 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(A006,String)
            End If
            If (A007 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(A007,String)
            End If
            If (A008 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(A008,String)
            End If
            If (A010 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(A010,String)
            End If
            If (M010 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(M010,String)
            End If
            ' M900 is index 13, the last SET value. Indexes 14 to 17 follow for the WHERE clause.
            If (M900 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(M900,String)
            End If
            ' A missing original key binds DBNull, which the WHERE clause never equals, so the
            ' call updates nothing and returns 0.
            If (Original_L000.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Original_L000.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = System.DBNull.Value
            End If
            If (Original_L001.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Original_L001.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = System.DBNull.Value
            End If
            If (Original_D000.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Original_D000.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = System.DBNull.Value
            End If
            If (Original_D001.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(Original_D001.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = System.DBNull.Value
            End If
            ' As in Delete and Insert, the state is captured first, so a connection the caller
            ' opened is left open after the call.
            Dim previousConnectionState As System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And System.Data.ConnectionState.Open)  _
                        <> System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                ' This is the number of rows changed: 0 when no row has the original key, and more
                ' than 1 if several rows share it.
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
