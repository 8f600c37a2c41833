using System.ComponentModel;
using System.Linq;
using System.Text;
using System.IO;
using System.Xml;
using System.Collections.Generic;
using System.Data.Common;
using System;
using System.Data;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using DalteMex.DataLib.Extensions;

namespace DalteMex.DataLib
{
    /// <summary>
    /// Legacy-style recordset that keeps its rows in a DataSet table named "Data" beside an
    /// optional "SchemaTable". Positions are 1-based: AbsolutePosition 1 is Rows[0], and -1, -2 and
    /// -3 mean no row is current.
    /// </summary>
    [Serializable]
    public abstract class Recordset<TRecordset, TConnection, TFields, TField> : IRecordset,
                                                                                IRecordset<TConnection, TFields, TField>,
                                                                                IDisposable, IListSource
        where TRecordset : class, IRecordset, new()
        where TConnection : class, IConnection, IDisposable
        where TFields : IFields
        where TField : class, IField
    {
        private const String INITIAL_CATALOG = "Initial Catalog";

        [NonSerialized]
        private Dictionary<int, DataRow> _bookmarks = new Dictionary<int, DataRow>();
        private int _absolutePosition;

        [NonSerialized]
        protected TConnection
            _activeConnection;

        [NonSerialized]
        private DbDataReader _backupDataReader;
        private DataTable _backupTable = null;
        private bool _bof;

        [NonSerialized]
        protected DbCommand _command;

        [NonSerialized]
        protected DbDataReader _dataReader;

        [NonSerialized]
        private bool _disposed = false;

        private bool _eof;
        private string _filter = String.Empty;

        [NonSerialized]
        private TFields _fields;

        [NonSerialized]
        protected object[] _firstRow;
        protected bool _isClosed = true;

        protected bool _iOpenedConnection;

        /// <summary>
        /// -1 means the record count has not been computed yet.
        /// </summary>
        protected int row_Count = -1;

        private DataSet _recordsetData;

        [NonSerialized]
        private RelationalDataTable _relTable;
        private String _sort = String.Empty;

        private SerializableDictionary<String, String> _properties;

        public static readonly String DataTableName = "Data";
        public static readonly String SchemaTableName = "SchemaTable";

        public Recordset()
        {

            // A new recordset has no rows, so it starts at both BOF and EOF.
            this.BOF = true;
            this.EOF = true;
            this.DataSetQueue = new List<System.Data.DataSet>();
            this.CursorType = CursorTypeEnum.adOpenUnspecified;
            this.CursorLocation = CursorLocationEnum.adUseServer;
            this.LockType = LockTypeEnum.adLockUnspecified;
            this._properties = new SerializableDictionary<String, String>();
            this._bookmarks = new Dictionary<int, DataRow>();
            this._editMode = EditModeEnum.adEditNone;
            this._insertPending = false;
        }

        /// <summary>
        ///     Gets / Sets the current row in the Recordset object.
        /// </summary>
        public int AbsolutePosition
        {
            get
            {
                return this._absolutePosition;
            }
            set
            {
                // Only a positive position clears BOF. Setting 0 or a negative sentinel leaves BOF
                // as it was, and an explicit assignment to BOF is then needed.
                if (value > 0)
                {
                    this.BOF = false;
                }
                this._absolutePosition = value;
            }
        }

        //  Edit State
        private EditModeEnum _editMode;

        /// <summary>
        ///     Indicates the editing mode for the current record.
        /// </summary>
        public EditModeEnum EditMode
        {
            get
            {
                return _editMode;
            }

            set
            {
                _editMode = value;
            }
        }        


        /// <summary>
        ///     Method to create a database connection.
        ///     The Connection can either be created from a string or from a IDbCommand
        /// </summary>
        /// <param name="connectionString"> A connection string</param>
        protected abstract TConnection CreateConnection(String connectionString);
        protected abstract TConnection CreateConnection(DbCommand dbCommand);
        protected abstract TConnection CreateConnection(DbConnection dbConnection);
        /// <summary>
        ///     Method to create the loaded Fields interface
        /// </summary>
        protected abstract TFields CreateFields();

        protected abstract DbCommand CreateProviderCommand();
        protected abstract DbDataAdapter CreateProviderDataAdapter();

        /// <summary>
        ///     Opens the recordset from a database command
        /// </summary>
        public abstract void OpenCommand(DbCommand source);

        /// <summary>
        ///     Method to determine the number of records in the recordset
        /// </summary>
        protected abstract int getRecordCount();

        /// <summary>
        ///     Links the recordset commands to the transaction of the connection
        /// </summary>
        protected abstract void LinkTransaction(IEnumerable<IRecordsetCommand> commands, TConnection connection);

        /// <summary>
        ///     Gets / Sets the active connection object that defines the connection to the data source.
        /// </summary>
        [XmlIgnore]
        public TConnection ActiveConnection
        {
            get
            {
                return _activeConnection;
            }
            set
            {
                FreeActiveConnection(value);

                _activeConnection = value;
                UpdateCommandConnection();
            }
        }


        /// <summary>
        /// Creates a new DbParameter, sets its ProviderDbType, ParameterName and Value properties and returns
        /// </summary>
        /// <param name="parameterName"></param>
        /// <param name="providerType"></param>
        /// <param name="value"></param>
        /// <returns></returns>
        public abstract DbParameter CreateParameterWithProviderDbType(String parameterName, int providerType, Object value);

        /// <summary>
        /// Returns true if the active connection is open.
        /// </summary>
        public bool ActiveConnectionIsOpen
        {
            get
            {
                return ActiveConnection != null && ActiveConnection.State == ConnectionState.Open;
            }
        }

        /// <summary>
        ///     Gets / Sets the data table containing a backup of the records in the <see cref="RecordsetData"/> for filtering and sorting routines
        /// </summary>
        public DataTable BackupTable
        {
            get
            {
                return this._backupTable;
            }
            set
            {
                this._backupTable = value;
            }
        }

        /// <summary>
        ///     Gets / Sets the value that indicates whether the current pointer is at the start of the recordset.
        /// </summary>
        public bool BOF
        {
            get
            {
                if (this.HasRows == false)
                {
                    return true;
                }
                return this._bof;
            }
            set
            {
                if (value == true && this.EOF == false)
                {
                    // Setting BOF while EOF is false moves the position to the sentinel -2, so
                    // RowIndex becomes -3 and no row is current. This keeps "before the first row"
                    // apart from "after the last row", which the EOF setter marks with -3.
                    this.AbsolutePosition = -2;
                }
                this._bof = value;
            }
        }

        /// <summary>
        ///     Gets a bookmark that uniquely identifies the current record.
        /// </summary>
        [XmlIgnore]
        public int Bookmark {
            get {
                // The bookmark key is the hash code of the DataRow object itself, so asking twice
                // on the same row returns the same key. The row reference is stored so the
                // bookmark follows the row object when the table is re-ordered.
                int hcode = Table.Rows[RowIndex].GetHashCode();

                if (!_bookmarks.ContainsKey(hcode)) {
                    _bookmarks.Add(hcode, Table.Rows[RowIndex]);
                }

                return hcode;
            }
            set {
                // An unknown bookmark is ignored and leaves the position unchanged.
                if (_bookmarks.ContainsKey(value)) {
                    // If the bookmarked row is no longer in the current Data table, for example
                    // after a filter swapped in a new table, IndexOf returns -1 and the position
                    // becomes -1. Otherwise the 0-based index is made 1-based: index 4 gives
                    // position 5.
                    int RowIndex = Table.Rows.IndexOf(_bookmarks[value]);
                    if (RowIndex > -1) {
                        RowIndex++;
                    }
                    AbsolutePosition = RowIndex;
                }
            }
        }


        /// <summary>
        /// Gets the current row in the Data DataTable.
        /// </summary>
        public DataRow CurrentRow
        {
            get
            {
                return Table.Rows[RowIndex];
            }
        }

        /// <summary>
        ///     Gets / Sets the location of the cursor engine.
        /// </summary>
        public CursorLocationEnum CursorLocation { get; set; }

        /// <summary>
        ///     Gets / Sets the cursor type used to open the recordset if needed.
        /// </summary>
        public CursorTypeEnum CursorType { get; set; }

        /// <summary>
        ///     Contains multiple DataSets returned from a command or a stored procedure.
        /// </summary>
        public List<DataSet> DataSetQueue { get; set; }

        /// <summary>
        ///     Value which indicates whether the current record position is after the last record in the Recordset object.
        /// </summary>
        public bool EOF
        {
            get
            {
                if (this.HasRows == false)
                {
                    return true;
                }
                return this._eof;
            }
            set
            {
                if (value == true && this.BOF == false) {
                    // Setting EOF while BOF is false moves the position to the sentinel -3, so
                    // RowIndex becomes -4. Any code that reads Table.Rows[RowIndex] must not run
                    // until a move sets a real position again.
                    this.AbsolutePosition = -3;
                }
                this._eof = value;
            }
        }

        /// <summary>
        ///     Gets the number of fields in the Recordset object.
        /// </summary>
        public int FieldCount
        {
            get
            {
                if (Table != null)
                {
                    return Table.Columns.Count;
                }
                if (DataReader != null)
                {
                    return DataReader.FieldCount;
                }
                return 0;
            }
        }

        /// <summary>
        ///     Gets field(row) from the recordset
        /// </summary>
        [XmlIgnore]
        public TFields Fields
        {
            get
            {
                if (_fields == null)
                {
                    _fields = CreateFields();
                }
                return _fields;
            }

            private set
            {
                _fields = value;
            }
        }

        /// <summary>
        ///     Gets / Sets a filter for data in the Recordset. Assigning an empty string disables the filter.
        /// </summary>
        public String Filter
        {
            get
            {
                return this._filter;
            }

            set
            {
                if (this.CursorLocation == CursorLocationEnum.adUseServer)
                {
                    // Changing the filter on a server-side recordset with no command, after the
                    // cursor has moved past row 1, throws. With no command the rows already read
                    // cannot be fetched again to rebuild the backup.
                    if (this.Command == null && String.Compare(this._filter, value, StringComparison.OrdinalIgnoreCase) != 0 && this.AbsolutePosition > 1)
                    {
                        // do not allow a filter to be applied if the _command object is null and its trying to update an existing filter
                        // the _backupTable / _relTable logic will cause the records to be lost.
                        // ie if I have a recordset without a command attached and I set the filter "" then filter to something else
                        // the filter backup logic of the previous filter will lose all records, because it will be pulling from the current _backupTable
                        // and have no cursor available for server side sorting or filtering
                        
                        // ADO.NET 2.0 limitation that cannot be resolved unless a new RowFilter object is used, or the recordset is fields cloned and closed
                        // before attempting to update th existing
                        
                        // NOTE: This will only happen if we are trying to change the filter with AbsolutePosition > 1 and no Command object
                        // ie. Filter = "TEST <> 0" --> Filter = "TEST = 1"
                        throw new Exception("Rowset position cannot be restarted.");
                    }
                    else
                    {
                        // this will handle getting the ordinal positions correct from the server before issuing the filter
                        InitializeServerSideRecordsetForFilterOrSort();
                    }
                }
                // This comparison is ordinal and case sensitive, so a filter that differs only in
                // case is applied again. The guard above ignores case.
                if (String.Compare(this._filter, value) == 0)
                {
                    // nothing to do, why was this called?
                    return;
                }
                // Going from no filter to a filter while a previous backup and relational view
                // still exist first pushes the child edits back to the parent. The old backup is
                // then dropped, so the next step takes a fresh backup of the current Data table.
                if (this._filter == "" && value != "" && this._backupTable != null && this._relTable != null)
                {
                    // the backup should not be null, this is a sneaky way of altering the filter without invoking the property setter
                    _relTable.ApplyChangesToParent();
                    this.BackupTable = null;
                    this._relTable = null; 
                }
                
                // The first non-blank filter stores the unfiltered Data table as BackupTable.
                // Later changes always start from that backup, so filters replace each other and
                // do not stack.
                if (this.BackupTable == null)
                {
                    if (!String.IsNullOrWhiteSpace(value))
                    {
                        // save a backup of the data before filtering
                        this.BackupTable = this.RecordsetData.Tables[Recordset<TRecordset, TConnection, TFields, TField>.DataTableName];
                    }
                }
                else
                {
                    if (this._relTable != null)
                    {
                        // save any edited records back to the original recordset data table
                        // this is important in the case where the user has filtered (while pending edits were made), then
                        // sorted, then filtered again.
                        this._relTable.ApplyChangesToParent();
                    }

                    if (this.RecordsetData.Tables.Contains(Recordset<TRecordset, TConnection, TFields, TField>.DataTableName))
                    {
                        // remove the active table
                        this.RecordsetData.Tables.Remove(Recordset<TRecordset, TConnection, TFields, TField>.DataTableName);
                    }
                    // replace the backup table
                    this.RecordsetData.Tables.Add(this.BackupTable);
                }
                // Every filter change moves the cursor back to the first row of the new view.
                this.AbsolutePosition = 1;
                if (HasTable && BackupTable != null)
                {
                    DataViewRowState defaultRowState = DataViewRowState.CurrentRows;
                    // Added, Deleted and ModifiedCurrent together select every row with a pending
                    // change, so deleted rows are also shown in this view.
                    DataViewRowState pendingRowState = DataViewRowState.Added | DataViewRowState.Deleted | DataViewRowState.ModifiedCurrent;
                    switch (value)
                    {
                        // The pending-records filter only changes the row state filter of the
                        // current table and does not swap in a relational child table like the
                        // default branch does.
                        case "[PENDING RECORDS]":
                            this.RecordsetData.Tables[Recordset<TRecordset, TConnection, TFields, TField>.DataTableName].DefaultView.RowFilter = "";
                            this.RecordsetData.Tables[Recordset<TRecordset, TConnection, TFields, TField>.DataTableName].DefaultView.RowStateFilter = pendingRowState;
                            break;
                        case "[FAILED BATCH RECORDS]":
                        case "[AFFECTED RECORDS]":
                            throw new NotImplementedException("Needs implemented see: http://msdn.microsoft.com/en-us/library/windows/desktop/ms677573(v=vs.85).aspx");
                        default:
                            this.RecordsetData.Tables[Recordset<TRecordset, TConnection, TFields, TField>.DataTableName].DefaultView.RowFilter = value;
                            this.RecordsetData.Tables[Recordset<TRecordset, TConnection, TFields, TField>.DataTableName].DefaultView.RowStateFilter = defaultRowState;
                            // The filtered view replaces the Data table. The backup keeps every
                            // row, and the child table is built from the backup's default view, to
                            // which this RowFilter was applied because the backup is the same
                            // table object that was just put back.
                            this.RecordsetData.Tables.Remove(Recordset<TRecordset, TConnection, TFields, TField>.DataTableName);
                            this._relTable = this.BackupTable.DefaultView.ToRelationalTable(Recordset<TRecordset, TConnection, TFields, TField>.DataTableName);
                            this.RecordsetData.Tables.Add(_relTable.ChildTable);
                            // The reader is disposed and EOF is recalculated against the row count
                            // of the new child table.
                            this.RefreshTableDataReader();
                            break;
                    }
                } 
                // The stored filter is updated only after the table swap succeeds. An exception
                // above leaves the previous value in place.
                this._filter = value;
            }
           
        }
        public bool HasRows
        {
            get
            {
                if (Table != null)
                {
                    return Table.Rows.Count > 0;
                }
                // A reader is asked about rows only when no Data table is loaded and the reader is
                // still open.
                if (DataReader != null && DataReader.IsClosed == false)
                {
                    return DataReader.HasRows;
                }
                return false;
            }
        }

        public bool HasTable
        {
            get
            {
                return this.RecordsetData != null && this.RecordsetData.Tables.Count > 0 && RecordsetData.Tables.Contains(Recordset<TRecordset, TConnection, TFields, TField>.DataTableName);
            }
        }

        /// <summary>
        ///     Gets or sets a value indicating whether the Recordset object is closed.
        /// </summary>
        public bool IsClosed
        {
            get
            {
                if (_dataReader == null)
                {
                    return this._isClosed;
                }
                return this._dataReader.IsClosed;
            }

            set
            {
                if (DataReader != null)
                {
                    throw new InvalidOperationException();
                }
                this._isClosed = value;

            }
        }


        /// <summary>
        /// Gets / Sets the type of locks placed on records during editing.
        /// </summary>
        public LockTypeEnum LockType { get; set; }

        /// <summary>
        /// Gets a reference to the Properties Dictionary
        /// </summary>
        public SerializableDictionary<String, String> Properties {
            get {
                return _properties;
            }
        }

        /// <summary>
        ///     Gets the number of records in a Recordset object.
        /// </summary>
        public int RecordCount
        {
            get
            {
                // -1 means "not yet counted". The first read asks the derived class and caches the
                // result, and later reads return the cached value.
                if(this.row_Count == -1)
                    this.row_Count = this.getRecordCount();

                return this.row_Count;
            }
        }

        /// <summary>
        ///     Gets the number of records changed by a bulk operation
        /// </summary>
        public int UpdatedCount { get; set; }

        /// <summary>
        ///     Gets/Sets a DataSet object that contains the data for the Recordset Object
        /// </summary>
        public DataSet RecordsetData
        {
            get
            {
                if (this._recordsetData == null)
                {
                    this._recordsetData = new DataSet();
                }
                return this._recordsetData;
            }
            set
            {
                this._recordsetData = value;
            }
        }

        /// <summary>
        ///     Equal to AbsolutePosition - 1
        /// </summary>
        public int RowIndex
        {
            get
            {
                return AbsolutePosition - 1;
            }
        }

        /// <summary>
        ///     Represents the SchemaTable in the RecordsetData collection
        /// </summary>
        public DataTable SchemaTable
        {
            get
            {
                if (RecordsetData == null || RecordsetData.Tables.Count == 0)
                {
                    return null;
                }
                // When no stored SchemaTable exists, one is built from the Data table on each call
                // and is not added to RecordsetData.
                if (Table != null && !RecordsetData.Tables.Contains(SchemaTableName))
                {
                    using (DataTableReader tableReader = new DataTableReader(Table))
                    {
                        if (tableReader != null)
                        {
                            return tableReader.GetSchemaTable();
                        }
                    }
                }
                return RecordsetData.Tables[SchemaTableName];
            }
        }

        /// <summary>
        ///     Gets / Sets the field by which the recordset is being sorted.
        /// </summary>
        public String Sort
        {
            get
            {
                return this._sort;
            }
            set
            {
                if (this.CursorLocation == CursorLocationEnum.adUseServer)
                {
                    // A server-side recordset with no command cannot change its sort, for the same
                    // reason as the filter guard. Unlike that guard, this one does not depend on
                    // the position.
                    if (this._command == null && String.Compare(this._sort, value, StringComparison.OrdinalIgnoreCase) != 0)
                    {
                        // do not allow a sort to be applied if the _command object is null and its trying to update an existing sort
                        // the _backupTable / _relTable logic will cause the records to be lost.
                        // ie if I have a recordset without a command attached and I set the sort "" then sort to something else
                        // the sort backup logic of the previous sort will lose all records, because it will be pulling from the current _backupTable
                        // and have no cursor available for server side sorting or filtering

                        // ADO.NET 2.0 limitation that cannot be resolved unless a new RowFilter object is used, or the recordset is fields cloned and closed
                        // before attempting to update th existing
                        throw new Exception("Current provider does not support the necessary interfaces for sorting or filtering.");
                    }
                    else
                    {
                        // this will handle getting the ordinal positions correct from the server before issuing the sort
                        this.InitializeServerSideRecordsetForFilterOrSort();
                    }
                }

                if (String.Compare(this._sort, value) == 0)
                {
                    // nothing to do, why was this called?
                    return;
                }
                // The first non-blank sort stores the unsorted Data table as BackupTable. Later
                // sorts are applied to that backup, not to an already sorted table.
                if (this.BackupTable == null)
                {
                    if (!String.IsNullOrWhiteSpace(value))
                    {
                        // save a backup of the data before sorting
                        this.BackupTable = this.RecordsetData.Tables[Recordset<TRecordset, TConnection, TFields, TField>.DataTableName];
                    }
                }
                else
                {
                    if (this._relTable != null)
                    {
                        // save any edited records back to the original recordset data table
                        // this is important in the case where the user has filtered (while pending edits were made), then
                        // sorted, then filtered again.
                        this._relTable.ApplyChangesToParent();
                    }

                    if (this.RecordsetData.Tables.Contains(Recordset<TRecordset, TConnection, TFields, TField>.DataTableName))
                    {
                        // remove the active table
                        this.RecordsetData.Tables.Remove(Recordset<TRecordset, TConnection, TFields, TField>.DataTableName);
                    }
                    // replace the backup table
                    this.RecordsetData.Tables.Add(this.BackupTable);

                }
                this.AbsolutePosition = 1;
                if (HasTable && BackupTable != null)
                {
                    // The sort is set on the default view of the backup, because the backup is the
                    // table that was just put back as Data. The sorted rows are then copied into a
                    // new child table.
                    this.RecordsetData.Tables[Recordset<TRecordset, TConnection, TFields, TField>.DataTableName].DefaultView.Sort = value;
                    this.RecordsetData.Tables.Remove(Recordset<TRecordset, TConnection, TFields, TField>.DataTableName);
                    this._relTable = this.BackupTable.DefaultView.ToRelationalTable(Recordset<TRecordset, TConnection, TFields, TField>.DataTableName);
                    this.RecordsetData.Tables.Add(_relTable.ChildTable);
                    this.RefreshTableDataReader();
                }
                this._sort = value;
            }
        }

        /// <summary>
        ///     Internal database command object
        /// </summary>
        [XmlIgnore]
        internal DbCommand Command
        {
            get
            {
                return this._command;
            }
            set
            {
                this._command = value;
            }
        }

        private void EnsureCommand()
        {
            if (_command == null)
            {
                this._command = CreateDbCommand();
            }
        }

        /// <summary>
        ///     Default Command.CommandText when the Recordset is opened using 1of4 possible source arguments (3of4 when using a pre-existing Command object)
        /// </summary>
        public string Source
        {
            get
            {
                if (this.Command != null)
                {
                    return this.Command.CommandText;
                }
                return null;
            }
            set
            {
                // Setting the same text again keeps the existing command. A different text creates
                // a new command and discards the loaded data.
                this.EnsureCommand();
                if (this.Command.CommandText != value)
                {
                    this.Command = CreateDbCommand();
                    this.Command.CommandText = value;

                    // Setting the field to null makes the next read of RecordsetData create an
                    // empty DataSet, so the old rows are no longer visible.
                    _recordsetData = null; // if the connection is open when we set the source, we will need to invalidate the data
                }
            }
        }

        /// <summary>
        ///     Describes the current state of the object.
        /// </summary>
        public ConnectionState State
        {
            get
            {
                if (ActiveConnection != null)
                {
                    return ActiveConnection.State;
                }
                if (IsClosed == false)
                {
                    return ConnectionState.Open;
                }
                return ConnectionState.Closed;
            }
        }


        public RecordStatusEnum Status
        {
            get
            {
                throw new System.NotImplementedException();
            }
        }

        /// <summary>
        ///     Gets the Data table of the RecordsetData collection.
        /// </summary>
        public DataTable Table
        {
            get
            {
                if (!HasTable)
                {
                    return null;
                }
                return RecordsetData.Tables[DataTableName];
            }
        }

        #region Explicit IRecordset Implementation
        IFields IRecordset.Fields
        {
            get
            {
                return (IFields)Fields;
            }
        }

        IField IRecordset.this[int ordinal]
        {
            get
            {
                return Fields[ordinal];
            }
        }

        IField IRecordset.this[string columnName]
        {
            get
            {
                return Fields[columnName];
            }
        }

        IField IRecordset.this[Enum columnEnum]
        {
            get
            {
                return Fields[columnEnum];
            }
        }

        IConnection IRecordset.ActiveConnection
        {
            get
            {
                return ActiveConnection;
            }
            set
            {
                ActiveConnection = (TConnection)value;
            }
        }

        IRecordset IRecordset.Clone()
        {
            return Clone();
        }

        IRecordset IRecordset.NextRecordset()
        {
            return NextRecordset();
        }

        IRecordset IRecordset.NextRecordset(out int recordsAffected)
        {
            return NextRecordset(out recordsAffected);
        }
        #endregion

        /// <summary>
        ///     Gets / Sets the data reader to be used for fetching forward only recordsets.
        /// </summary>
        [XmlIgnore]
        protected DbDataReader BackupDataReader
        {
            get
            {
                return this._backupDataReader;
            }
            set
            {
                this._backupDataReader = value;
            }
        }

        /// <summary>
        ///     Internal database data reader object
        /// </summary>
        [XmlIgnore]
        protected DbDataReader DataReader
        {
            get
            {
                return this._dataReader;
            }
            set
            {
                this._dataReader = value;
            }
        }

        /// <summary>
        ///     Indicates whether the current connection allows deletions / row delete operations are allowed
        /// </summary>
        private bool CanDelete
        {
            get
            {
                // Deletes go to the database right away only over an open connection and with a
                // lock type that is neither read-only nor batch optimistic. Otherwise the row is
                // only marked in memory.
                if (ActiveConnectionIsOpen && LockType != LockTypeEnum.adLockReadOnly && LockType != LockTypeEnum.adLockBatchOptimistic)
                {
                    return true;
                }
                return false;
            }
        }

        /// <summary>
        ///     Indicates whether the current connection allows insertions / row insert operations are allowed
        /// </summary>
        private bool CanInsert
        {
            get
            {
                if (ActiveConnectionIsOpen && LockType != LockTypeEnum.adLockReadOnly && LockType != LockTypeEnum.adLockBatchOptimistic)
                {
                    return true;
                }
                return false;
            }
        }

        /// <summary>
        ///     Get a field from the Fields collection by its name
        /// </summary>
        public TField this[String columnName]
        {
            get
            {
                return this.Fields[columnName] as TField;
            }
        }

        /// <summary>
        ///     Get a field from the Fields collection by its enumeration
        /// </summary>
        public TField this[Enum columnEnum]
        {
            get
            {
                // The enum is converted to its integer value, which is used as the column ordinal.
                // Its name plays no part.
                return this.Fields[Convert.ToInt32(columnEnum)] as TField;
            }
        }

        /// <summary>
        ///     Get a row from the Fields collection by its ordinal position
        /// </summary>
        public TField this[int columnIndex]
        {
            get
            {
                return this.Fields[columnIndex] as TField;
            }
        }


        /// <summary>
        ///     AddNew method
        /// </summary>
        public DataRow AddNew()
        {
            // The new row is appended at the end and becomes current. Example: with 10 rows the
            // position becomes 11.
            DataRow dataRow = Table.NewRow();
            Table.Rows.Add(dataRow);
            AbsolutePosition = Table.Rows.Count;
            RefreshTableDataReader();
            // This flag tells UpdateCurrentRow that the current row came from AddNew.
            _insertPending = true;
            return dataRow;
        }

        /// <summary>
        ///     AddNew method
        /// </summary>
        public DataRow AddNew(DataRow newRow)
        {
            // ImportRow copies the row into the table and keeps its RowState. The method returns
            // the argument passed in, not the copy that was added.
            Table.ImportRow(newRow);
            AbsolutePosition = Table.Rows.Count;
            RefreshTableDataReader();
            _insertPending = true;
            return newRow;
        }

        /// <summary>
        ///     A flag which indicates if the AddNew operation has been called.
        ///     We need to know this to know if we
        ///     need to check the database if the caller calls Update before
        ///     re-positioning the recordset
        /// </summary>
        private bool _insertPending = false;

        /// <summary>
        ///     Value assignment method. Adds a new record to the recordset object and sets field values for columns contained in the fieldlist and
        ///     sets them to a sequential list of values contained in values
        /// </summary>
        /// <param name="fieldlist"></param>
        /// <param name="values"></param>
        public void AddNew(Object fieldlist, Object values)
        {
            // ADO.NET has no provision for substituting default values, when a NULL or DbNull is passed instead of an index or field name
            // temp (object) fix is to pass a string
            if (fieldlist is string)
            {
                this.AddNew();
                this.Table.Rows[RowIndex][fieldlist.ToString()] = values;
                _insertPending = false;
            }
            else if (fieldlist is Array)
            {
                Array fieldListArray = fieldlist as Array;
                // The field list must be all strings or all integers. A mixed array matches
                // neither branch, so no row is added and the later steps act on whichever row is
                // current.
                if (fieldListArray.OfType<string>().Count() == fieldListArray.Length)
                {
                    this.AddNewFromStringArray(fieldListArray, values as Array);
                    _insertPending = false;
                }
                else if (fieldListArray.OfType<int>().Count() == fieldListArray.Length)
                {
                    this.AddNewFromIntArray(fieldListArray, values as Array);
                    _insertPending = false;
                }
            }
            else if (fieldlist == null || fieldlist == Type.Missing)
            {
                // With no field list, a row is added only when values are also absent. Passing
                // values without fields adds no row.
                if (values == null || values == Type.Missing)
                {
                    this.AddNew();
                }
            }
            // The new row is written to the database right away only when inserts are allowed.
            // Otherwise it stays pending in memory.
            if (CanInsert)
            {
                this.UpdateCurrentRow();

                if (this.ActiveConnection != null && this.ActiveConnection.HasErrors)
                {
                    throw new Exception(this.ActiveConnection.Errors.First().Description);
                }
            }

            // Outside read-only and batch modes the row is accepted, so it is Unchanged and a
            // later Update does not insert it again. In batch mode it stays Added for UpdateBatch.
            if (LockType != LockTypeEnum.adLockReadOnly && LockType != LockTypeEnum.adLockBatchOptimistic)
            {
                this.Table.Rows[RowIndex].AcceptChanges();
            }
        }

        private void AddNewFromIntArray(Array fieldListArray, Array valuesArray)
        {
            this.AddNew();
            for (int ix = 0; ix < fieldListArray.Length; ix++)
            {
                this.Table.Rows[RowIndex][(int)fieldListArray.GetValue(ix)] = valuesArray.GetValue(ix);
            }
        }

        private void AddNewFromStringArray(Array fieldListArray, Array valuesArray)
        {
            this.AddNew();
            for (int ix = 0; ix < fieldListArray.Length; ix++)
            {
                this.Table.Rows[RowIndex][(string)fieldListArray.GetValue(ix)] = valuesArray.GetValue(ix);
            }
        }


        /// <summary>
        ///     Cancels any changes made to the current record in a batch update.
        /// </summary>
        public void CancelUpdate()
        {
            this.Table.Rows[RowIndex].RejectChanges();
        }

        /// <summary>
        ///     Clears all fields and properties for the Recordset
        /// </summary>
        public void Clear()
        {
            if (Table != null && Table.Rows != null)
            {
                this.Table.Rows.Clear();
            }
            if (DataReader != null)
            {
                DataReader.Dispose();
            }
            BOF = true;
            EOF = true;
            // Clear leaves the recordset with no current row and both flags set.
            AbsolutePosition = -1;
        }

        /// <summary>
        ///     Creates a duplicate Recordset
        /// </summary>
        public TRecordset Clone()
        {
            // The copy gets its own copy of the data and of the queue list, but shares the
            // connection and the queued DataSet objects.
            TRecordset copy = this.CreateRecordset(RecordsetData.Copy(), ActiveConnection, CursorLocation, LockType, new List<DataSet>(DataSetQueue));
            copy.MoveFirst();
            return copy;
        }

        /// <summary>
        ///     Closes the connection to the database which releases all data and frees used resources
        /// </summary>
        public void Close()
        {
            if (DataReader != null)
            {
                DataReader.Close();
            }
            if (ActiveConnection != null)
            {
                ActiveConnection.Close();
            }

            Fields = default(TFields);
            _isClosed = true;

        }


        /// <summary>
        ///     Deletes the current record or a group of records
        /// </summary>
        /// <param Name="affectRecords">Value that determines how many records the Delete method affects</param>
        public void Delete(AffectEnum affectRecords = AffectEnum.adAffectCurrent)
        {
            if (Table == null)
            {
                throw new InvalidOperationException();
            }
            switch (affectRecords)
            {
                case AffectEnum.adAffectCurrent:
                    // Delete only marks the row. It stays in Rows, in the Deleted state, until
                    // AcceptChanges runs.
                    this.Table.Rows[this.RowIndex].Delete();

                    if (CanDelete)
                    {
                        this.UpdateCurrentRow();

                        if (this.ActiveConnection != null && this.ActiveConnection.HasErrors)
                        {
                            throw new Exception(this.ActiveConnection.Errors.First().Description);
                        }
                    }
                    break;
                case AffectEnum.adAffectGroup:

                    // Test if the recordset has a filter
                    if (!String.IsNullOrWhiteSpace(Filter))
                    {
                        // The useful feature of deleting a group of records is in conjunction with a filter.
                        foreach (System.Data.DataRow row in Table.Rows)
                        {
                            row.Delete();
                        }
                        UpdateAllRows();
                    }
                    else
                    {
                        throw new Exception("Operation is not allowed in this context.");
                    }
                    break;
                default:
                    throw new ArgumentException("adAffectAll and adAffectAllChapters are not valid arguments to Delete.");
            }

            if (LockType != LockTypeEnum.adLockReadOnly && LockType != LockTypeEnum.adLockBatchOptimistic)
            {
                if (affectRecords == AffectEnum.adAffectCurrent)
                {
                    // AcceptChanges on a Deleted row removes it from the table. The same position
                    // then points at the row that followed it.
                    Table.Rows[RowIndex].AcceptChanges();
                }
                else
                {
                    Table.AcceptChanges();
                }

            }
        }

        /// <summary>
        ///     Releases all resources and any active connections to the database
        /// </summary>
        public void Dispose()
        {
            this.Dispose(true);
            GC.SuppressFinalize(this);
        }


        /// <summary>
        ///     Edits the DataRow for the current record. Backs up the data in the row. Place a call to Update to commit the changes or Resync to abort the changes.
        /// </summary>
        public void Edit()
        {
            if (this.Table == null)
            {
                throw new InvalidOperationException();
            }
            this.Table.Rows[RowIndex].BeginEdit();
        }

        /// <summary>
        ///     Searches and Filter a Recordset for a record that matches the specified criteria.
        ///     The search begins at the current row or at the beginning of the recordset, depending on the value of SearchDirection.
        /// </summary>
        /// <param Name="criteria">String which states the search conditions</param>
        public void Find(String criteria)
        {
            this.Find(criteria, 0, SearchDirectionEnum.adSearchForward, BookmarkEnum.adBookmarkCurrent);
        }

        /// <summary>
        ///     Searches and Filter a Recordset for a record that matches the specified criteria.
        ///     The search begins at the start row, or at the beginning of the recordset, and can search forward or backward.
        /// </summary>
        /// <param Name="criteria">String which states the search conditions</param>
        /// <param Name="skipRecords">Number of records to skip in the search relative to the start row.</param>
        /// <param Name="searchDirection">Search direction. Either forward or backward</param>
        /// <param Name="start">Bookmark the search is relative to. Can only be adBookmarkCurrent.</param>
        public void Find(String criteria, int skipRecords, SearchDirectionEnum searchDirection = SearchDirectionEnum.adSearchForward, BookmarkEnum start = BookmarkEnum.adBookmarkCurrent)
        {
            // Find needs a current row, because the search starts at the current position.
            if (BOF)
            {
                throw new InvalidOperationException("A current row position must be set before calling Find.");
            }

            int skipped = 0;

            // Only forward searches are supported. Any other direction throws before the view is
            // changed.
            if (searchDirection != SearchDirectionEnum.adSearchForward)
            {
                throw new NotImplementedException();
            }
            int start_position = AbsolutePosition;

            if (this.CursorLocation == CursorLocationEnum.adUseServer)
            {
                InitializeServerSideRecordsetForFilterOrSort();
            }
            // The criteria's "= NULL" is rewritten to "is NULL" for the DataView row filter
            // syntax. The match is exact, so "=NULL" with no space is passed through unchanged.
            criteria = criteria.Replace("= NULL", "is NULL");
            // The view's existing row filter is saved here and restored after the search.
            string filter = Table.DefaultView.RowFilter;
            Table.DefaultView.RowFilter = criteria;
            bool Found = false;

            for (int ix = 0; ix < Table.DefaultView.Count; ix++)
            {
                // skipRecords counts matching rows in view order from the first match, not from
                // the current row. Example: skipRecords 2 skips the first two matches wherever
                // they are.
                if (skipped < skipRecords)
                {
                    skipped++;
                    continue;
                }
                // The view row is mapped back to its 1-based position in the table.
                int rowIX = Table.Rows.IndexOf(Table.DefaultView[ix].Row) + 1;
                // A match counts only if it is at or after the position where the search started,
                // so the current row can itself be the match.
                if (rowIX >= start_position)
                {
                    AbsolutePosition = rowIX;
                    Found = true;
                    break;
                }
            }
            if (!Found)
            {
                // When nothing matches, the position is set to the last row and EOF is then set.
                // Because BOF is false here, this moves the position to the -3 sentinel.
                AbsolutePosition = Table.Rows.Count;
                EOF = true;
            }

            Table.DefaultView.RowFilter = filter;

        }

        public Type GetFieldType(int ordinal)
        {
            if (Table != null)
            {
                return Table.Columns[ordinal].DataType;
            }
            return DataReader.GetFieldType(ordinal);
        }

        public String GetName(int ordinal)
        {
            if (Table != null)
            {
                return Table.Columns[ordinal].ColumnName;
            }
            return DataReader.GetName(ordinal);
        }

        public int GetOrdinal(String name)
        {
            if (Table != null)
            {
                return Table.Columns[name].Ordinal;
            }
            return DataReader.GetOrdinal(name);
        }

        public Object[,] GetRows()
        {
            return GetRows(-1, AbsolutePosition);
        }

        public Object[,] GetRows(int rows)
        {
            return GetRows(rows, AbsolutePosition);
        }

        public Object[,] GetRows(int rows, int start)
        {
            throw new NotImplementedException();
        }

        public String GetString()
        {
            return GetString(-1, "\t", "\r\n", "");
        }

        public String GetString(int numRows)
        {
            return GetString(numRows, "\t", "\r\n", "");
        }

        public String GetString(int numRows, String columnDelimiter)
        {
            return GetString(numRows, columnDelimiter, "\r\n", "");
        }

        public String GetString(int numRows, String columnDelimiter, String rowDelimiter)
        {
            return GetString(numRows, columnDelimiter, rowDelimiter, "");
        }

        public String GetString(String columnDelimiter, String rowDelimiter)
        {
            return GetString(-1, columnDelimiter, rowDelimiter, "");
        }

        public String GetString(int numRows, String columnDelimiter, String rowDelimiter, String nullExpr)
        {
            // The column count comes from Fields, which can differ from the table's columns if
            // Fields was built for another shape.
            int columnCount = Fields.Count;
            object value = null;
            if (Table == null)
            {
                return "";
            }
            // -1 means all rows. The loop also stops early at EOF.
            if (numRows == -1)
            {
                numRows = Table.Rows.Count;
            }
            // The initial capacity assumes about 12 characters per cell. Example: 5 columns × 100
            // rows reserves 6000 characters.
            StringBuilder str = new StringBuilder(columnCount * numRows * 12);
            for (int ix = 0; ix < numRows; ix++)
            {
                for (int col = 0; col < columnCount; col++)
                {
                    // Values come from the current row, and the loop calls MoveNext, so GetString
                    // leaves the cursor after the last row it wrote.
                    value = Fields[col].Value;
                    if (value == null || value == DBNull.Value)
                    {
                        str.Append(nullExpr);
                    }
                    else {
                        str.Append(value);
                    }
                    // The column delimiter goes between columns only, and the row delimiter ends
                    // every row, the last row included.
                    str.Append(col == columnCount - 1 ? "" : columnDelimiter);
                }
                str.Append(rowDelimiter);
                if (EOF)
                {
                    break;
                }
                this.MoveNext();
            }

            return str.ToString();
        }

        public String GetString(StringFormatEnum fmt, int numRows, String columnDelimiter, String rowDelimiter, String nullExpr)
        {
            return GetString(numRows, columnDelimiter, rowDelimiter, nullExpr);
        }

        public Object GetValue(int ordinal)
        {
            return Get<Object>(ordinal, () => DataReader.GetValue(ordinal));
        }

        public void InitializeRecordsetData()
        {
            this.RecordsetData = CreateRecordsetData();
        }

        public void Move(int numRecords, int start)
        {
            // The target is start + numRecords, and this is the offset from the current position.
            // Example: start 3, numRecords 2, position 4 gives Move(1).
            int count = start + numRecords - this.AbsolutePosition;
            this.Move(count);
        }

        public void Move(int numRecords)
        {
            if (numRecords > 0)
            {
                for (int ix = 0; ix < numRecords; ix++)
                {
                    this.MoveNext();
                }
            }
            else
            {
                // Moving backward calls MovePrevious, which throws for server-side cursors.
                for (int ix = 0; ix > numRecords; ix--)
                {
                    this.MovePrevious();
                }
            }
        }

        public void MoveFirst()
        {
            if (this.AbsolutePosition != 1)
            {
                if (BOF == false)
                {
                    // A server-side recordset cannot fetch backward, so the command is executed
                    // again and the first row is read through MoveNext.
                    this.AbsolutePosition = -1;
                    if (CursorLocation == CursorLocationEnum.adUseServer && Command != null) {
                        OpenCommand(Command);
                    }
                }
                MoveNext();
            }
            else
            {
                // Already on row 1, so only the BOF and EOF flags are cleared.
                EOF = false;
                BOF = false;
            }

            RaiseMoveComplete();
        }

        public void MoveLast()
        {
            if (CursorLocation == CursorLocationEnum.adUseServer)
            {
                throw new Exception("Rowset does not support fetching backward.");
            }
            // Jumps straight to the last row by count. On an empty table this sets position 0.
            AbsolutePosition = Table.Rows.Count;
            RaiseMoveComplete();
        }

        public Boolean MoveNext()
        {
            bool canMove;
            if (Table != null)
            {
                // With a table the move is decided by count. Example: 3 rows, position 3 cannot
                // move, so EOF becomes true and the position stays 3.
                canMove = AbsolutePosition < Table.Rows.Count && Table.Rows.Count > 0;
            }
            else
            {
                // Without a table the reader is advanced, so each MoveNext consumes one row from
                // the forward-only stream.
                canMove = DataReader.Read();
            }
            if (canMove)
            {
                if (BOF)
                {
                    BOF = false;
                }
                if (AbsolutePosition > 0)
                {
                    AbsolutePosition++;
                }
                else {
                    // From a sentinel position or 0, the first successful move lands on row 1.
                    AbsolutePosition = 1;
                }
            }

            EOF = !canMove;

            RaiseMoveComplete();

            return canMove;
        }


        public void MovePrevious()
        {
            if (CursorLocation == CursorLocationEnum.adUseServer)
            {
                throw new Exception("Rowset does not support fetching backward.");
            }
            --AbsolutePosition;

            RaiseMoveComplete();
        }

        /// <summary>
        ///     Clears the current Recordset object and returns the next Recordset by advancing through a series of commands.
        /// </summary>

        public TRecordset NextRecordset()
        {
            int tmp;
            return NextRecordset(out tmp);
        }

        /// <summary>
        ///     Clears the current Recordset object and returns the next Recordset by advancing through a series of commands.
        /// </summary>
        /// <param Name="recordsAffected">Value indicating the number of records affected by each statement in the search</param>
        public TRecordset NextRecordset(out int recordsAffected)
        {
            recordsAffected = -1;
            // Client cursors take the next result from the queue filled at open time. Server
            // cursors advance the live reader instead.
            if (CursorLocation == CursorLocationEnum.adUseClient)
            {
                if (this.DataSetQueue.Count > 0)
                {
                    // Dequeue removes the DataSet from the shared queue. The remaining queue is
                    // passed to the new recordset, so both see the same list.
                    DataSet dataSet = DataSetQueue.Dequeue();
                    TRecordset retVal = CreateRecordset(dataSet, ActiveConnection, CursorLocation, LockType, DataSetQueue);
                    // For client cursors the affected count reported is the row count of the next
                    // result's Data table.
                    recordsAffected = dataSet.Tables[DataTableName].Rows.Count;
                    return retVal;
                }
            }
            else
            {
                // Manage DataReaderState before it is reset
                if (DataReader != null && DataReader.NextResult())
                {
                    // The same instance is reused and returned, positioned on the first row of the
                    // next result.
                    return ResetForNextRecordSet();
                }
                else if (Table != null)
                {
                    if (DataReader != null)
                    {
                        DataReader.Dispose();
                    }
                    // When the live reader has no more results but a table was loaded, the reader
                    // kept aside by InitializeServerSideRecordsetForFilterOrSort is resumed.
                    DataReader = BackupDataReader;
                    BackupDataReader = null;
                    if (DataReader.IsClosed == false)
                    {
                        return ResetForNextRecordSet();
                    }
                }
            }
            return null;
        }

        public void Open(Object source = null, Object activeConnection = null, CursorTypeEnum cursorType = CursorTypeEnum.adOpenUnspecified, LockTypeEnum lockType = LockTypeEnum.adLockUnspecified)
        {
            // The connection and the cursor and lock types are applied before the source is
            // opened, because the open paths create commands from the active connection.
            UpdateActiveConnection(activeConnection);
            UpdateCursorAndLockTypes(cursorType, lockType);

            if (source == null)
            {
                OpenDefault();
            }
            else if (source is String)
            {
                OpenString(source as String);
            }
            else if (source is DbCommand)
            {
                OpenCommand(source as DbCommand);
            }
            else if (source is Stream)
            {
                OpenStream(source as Stream);
            }
            else if (source is XmlDocument)
            {
                OpenXmlDocument(source as XmlDocument);
            }
            else if (source is Command<TConnection>)
            {
                OpenCommand(source as Command<TConnection>);
            }
            else
            {
                throw new ArgumentException("The source parameter must be a string or DbCommand");
            }
            if (this.Table != null)
            {
                // Accepting right after the load makes every row Unchanged, so only edits made
                // after opening count as pending.
                this.Table.AcceptChanges();
            }
        }

        /// <summary>
        ///     Disposes the data reader and sets EOF according to the current position in the Data table
        /// </summary>
        public void RefreshTableDataReader()
        {
            if (DataReader != null)
            {
                DataReader.Dispose();
            }
            // EOF is true only when the position is past the last row. Example: 5 rows and
            // position 6.
            EOF = AbsolutePosition > Table.Rows.Count;
            _isClosed = false;
        }

        /// <summary>
        ///     Refreshes the current record or all records from the database
        /// </summary>
        public void Resync(AffectEnum affectRecords = AffectEnum.adAffectAll, ResyncEnum resyncValues = ResyncEnum.adResyncAllValues)
        {
            if (resyncValues == ResyncEnum.adResyncUnderlyingValues)
            {
                throw new NotImplementedException();
            }
            if (affectRecords == AffectEnum.adAffectCurrent)
            {
                ResyncCurrentRow();
            }
            else if (affectRecords == AffectEnum.adAffectAll)
            {
                ResyncAllRows();
            }
        }

        /// <summary>
        ///     Saves the Data table with its schema to an XML file
        /// </summary>
        public void Save(String filePath, PersistFormatEnum persistFormat)
        {
            Table.WriteXml(filePath, XmlWriteMode.WriteSchema);
        }

        public void SetSource(String source)
        {
            // Changing the source while the recordset is open throws. The recordset must be closed
            // first.
            if (!IsClosed)
            {
                throw new InvalidOperationException("The Source property can not be set while the Recordset is in an open state.");
            }
            this.Command = CreateDbCommand();
            this.Command.CommandText = source;
        }

        public void SetSource(DbCommand source)
        {
            if (!IsClosed)
            {
                throw new InvalidOperationException("The Source property can not be set while the Recordset is in an open state.");
            }
            this.Command = source;
            if (this.Command.Connection != null)
            {
                // The connection is rebuilt around the command's own connection. A command with no
                // connection clears the active connection.
                ActiveConnection = CreateConnection(this.Command);
            }
            else
            {
                ActiveConnection = default(TConnection);
            }
        }

        public void Update(Object[] fields, Object[] values)
        {
        }

        /// <summary>
        ///     Saves the changes of the current record to the database
        /// </summary>
        public void Update()
        {
            if (Table == null)
            {
                return;
            }
            // In batch optimistic mode Update writes every pending row, not just the current one.
            if (LockType == LockTypeEnum.adLockBatchOptimistic)
            {
                UpdateBatch(AffectEnum.adAffectAll);
                return;
            }
            try
            {
                // Optimistic and pessimistic locking write the current row right away. Other lock
                // types only accept the row locally.
                if (LockType == LockTypeEnum.adLockOptimistic || LockType == LockTypeEnum.adLockPessimistic)
                {
                    // Update sends a row added with AddNew now, as an insert.
                    if (_insertPending && Table.Rows[RowIndex].RowState == DataRowState.Added)
                    {
                        _insertPending = false;
                    }
                    this.UpdateCurrentRow();

                    if (this.ActiveConnection != null && this.ActiveConnection.HasErrors)
                    {
                        throw new Exception(this.ActiveConnection.Errors.First().Description);
                    }
                }
            }
            finally
            {
                // The row is accepted even when the write threw, so the change is no longer
                // pending afterwards.
                Table.Rows[RowIndex].AcceptChanges();
            }
        }

        /// <summary>
        ///     Saves the pending changes of the current record or all records to the database
        /// </summary>
        public void UpdateBatch(AffectEnum affectRecords = AffectEnum.adAffectAll)
        {
            // With no table or no open connection, nothing happens, and pending changes are kept.
            if (Table == null || !ActiveConnectionIsOpen)
            {
                return;
            }
            try
            {
                if (LockType == LockTypeEnum.adLockBatchOptimistic)
                {
                    if (affectRecords == AffectEnum.adAffectCurrent)
                    {
                        UpdateCurrentRow();
                    }
                    else
                    {
                        UpdateAllRows();
                    }
                }
            }
            finally
            {
                // The rows are accepted in a finally block, so they are cleared even if a command
                // throws.
                if (affectRecords == AffectEnum.adAffectCurrent)
                {
                    Table.Rows[RowIndex].AcceptChanges();
                }
                else
                {
                    Table.AcceptChanges();
                }
            }
        }

        /// <summary>
        ///     Re-opens the connection of the command and executes it again
        /// </summary>
        protected static DbDataReader resetDataReader(DbCommand source, DbDataReader dataReader)
        {
            // The connection is closed and reopened so the command runs again from the first row.
            // KeyInfo asks the provider to include key column details in the schema.
            source.Connection.Close();
            source.Connection.Open();
            dataReader = source.ExecuteReader(CommandBehavior.KeyInfo);
            return dataReader;
        }

        internal void OpenDefault()
        {
            this.AbsolutePosition = -1;
            // Queued result sets from an earlier open are disposed before the data is reused.
            ResetDataSetQueue(DataSetQueue);
            if (Table != null)
            {
                MoveFirst();
            }
            else if (ActiveConnection == null)
            {
                // Opening with no data and no connection throws.
                this.ThrowInvalidConnectionException();
            }
            else if (Command != null)
            {
                OpenCommand(Command);
            }

            if (ActiveConnection == null)
            {
                // With no connection there is no server cursor, so the recordset switches to a
                // client cursor.
                CursorLocation = CursorLocationEnum.adUseClient;
            }

            _isClosed = false;
        }

        /// <summary>
        ///     Opens when the Connection argument is a Stream containing XML items
        /// </summary>
        /// <param Name="source">Stream</param>
        internal void OpenStream(Stream source)
        {
            throw new NotImplementedException();
        }

        /// <summary>
        ///     Opens when the Connection argument is DataTable
        /// </summary>
        /// <param Name="table">Data table</param>
        internal void OpenDataTable(DataTable table)
        {
            // The table is renamed to "Data" because Table and HasTable look it up only by that
            // name.
            table.TableName = DataTableName;
            _isClosed = false;
            AbsolutePosition = -1;
            ResetDataSetQueue(DataSetQueue);
            RecordsetData.Tables.Add(table);
            CursorLocation = CursorLocationEnum.adUseClient;
        }

        /// <summary>
        ///     Opens when the Connection argument is a String.
        ///     Attempts To determine whether the argument is an XML filepath or a command text
        /// </summary>
        /// <param Name="source">String</param>
        internal void OpenString(String source)
        {
            // The ".xml" check ignores case. Any other string is run as command text and needs an
            // active connection.
            if (source.ToLower().EndsWith(".xml") == true)
            {
                this.OpenXmlDocument(source);
                return;
            }

            if (ActiveConnection == null)
            {
                throw new ArgumentException("An ActiveConnection is required to open a Recordset.");
            }

            var command = this.CreateDbCommand();
            command.CommandText = source;
            OpenCommand(command);
        }

        internal void OpenXmlDocument(XmlDocument source)
        {
            throw new NotImplementedException();
        }

        /// <summary>
        /// </summary>
        /// <param Name="source">String</param>
        internal void OpenXmlDocument(String source) {
            
            this.RecordsetData = CreateRecordsetData();
            this.RecordsetData.Tables[DataTableName].ReadXmlSchema(source);
            this.RecordsetData.Tables[DataTableName].ReadXml(source);

            // A schema table built from the loaded data is added next to the Data table, so
            // SchemaTable finds a stored copy.
            this.RecordsetData.Tables.Add(this.RecordsetData.Tables[DataTableName].CreateDataReader().GetSchemaTable());
        }

        /// <summary>
        /// Factory method creating a recordset over the given data
        /// </summary>
        /// <param Name="dataSet"></param>
        /// <param Name="connection"></param>
        /// <param Name="cursorLocation"></param>
        /// <param Name="lockType"></param>
        /// <param Name="dataSetQueue"></param>
        /// <returns></returns>
        protected TRecordset CreateRecordset(DataSet dataSet, TConnection connection, CursorLocationEnum cursorLocation, LockTypeEnum lockType, List<DataSet> dataSetQueue)
        {
            TRecordset newRecordset = new TRecordset();
            newRecordset.RecordsetData = dataSet;
            newRecordset.LockType = lockType;
            // The connection is assigned before the position is set, so the new command, if any,
            // is rebound first.
            newRecordset.ActiveConnection = connection;
            newRecordset.CursorLocation = cursorLocation;
            newRecordset.DataSetQueue = dataSetQueue;
            // The new recordset starts on row 1, and RefreshTableDataReader sets EOF if the table
            // is empty.
            newRecordset.AbsolutePosition = 1;
            newRecordset.RefreshTableDataReader();
            return newRecordset;
        }

        protected virtual void Dispose(Boolean disposing)
        {
            // Repeated calls are ignored, so Dispose can run more than once.
            if (this._disposed)
            {
                return;
            }
            if (disposing)
            {
                if (DataReader != null)
                {
                    DataReader.Dispose();
                }
                if (BackupDataReader != null)
                {
                    BackupDataReader.Dispose();
                }
                if (RecordsetData != null)
                {
                    RecordsetData.Dispose();
                }

                ResetDataSetQueue(DataSetQueue);

                if (ActiveConnection != null)
                {
                    // The active connection is closed and disposed even when it was passed in by
                    // the caller.
                    ActiveConnection.Close();
                    ActiveConnection.Dispose();
                }

                if (_backupTable != null)
                {
                    _backupTable.Dispose();
                }

                if (_bookmarks != null)
                {
                    _bookmarks.Clear();
                }

                _firstRow = null;
                if (Command != null)
                {
                    Command.Dispose();
                }
            }
            _disposed = true;
        }

        /// <summary>
        ///     Creates and Adds a DataTable from an Active DataReader to a recordset data that has no associated data table
        /// </summary>
        /// <returns></returns>
        protected static int AddSchemaTable(DbDataReader dataReader, DataSet recordsetData, TConnection activeConnection)
        {
            int recordCount = 0;
            DataTable schemaTable = dataReader.GetSchemaTable();
            // When the provider gives no schema, a one-column placeholder is used so the catalog
            // step below can still look up its column.
            if (schemaTable == null)
            {
                schemaTable = new DataTable(SchemaTableName);
                schemaTable.Columns.Add(SchemaTableColumnExtended.BaseCatalogName);
            }
            recordsetData.Tables.Add(schemaTable);

            // Update BaseCatalogName to the Initial Catalog specified in the connection string.
            if (activeConnection != null && activeConnection.Properties != null && activeConnection.Properties.Count > 0 && recordsetData.Tables[SchemaTableName].Columns[SchemaTableColumnExtended.BaseCatalogName] != null)
            {
                recordsetData.Tables[SchemaTableName].Columns[SchemaTableColumnExtended.BaseCatalogName].ReadOnly = false;
                foreach (DataRow row in recordsetData.Tables[SchemaTableName].Rows)
                {
                    // An empty base catalog is filled from the connection's Initial Catalog
                    // property. The column is made writable only for this step and made read-only
                    // again afterwards.
                    if (String.IsNullOrWhiteSpace(row[SchemaTableColumnExtended.BaseCatalogName].ToString()) && activeConnection.Properties.ContainsKey(INITIAL_CATALOG))
                    {
                        row[SchemaTableColumnExtended.BaseCatalogName] = activeConnection.Properties[INITIAL_CATALOG];
                    }
                    // The schema table's row count is added once per schema row. Example: 3
                    // columns gives 9.
                    recordCount += row.Table.Rows.Count;
                }
                recordsetData.Tables[SchemaTableName].Columns[SchemaTableColumnExtended.BaseCatalogName].ReadOnly = true;
            }
            return recordCount;
        }

        private static void CreateAndAddDataTableRow(DataTable dataTable, DbDataReader dataReader)
        {
            DataRow newRow = dataTable.NewRow();
            for (int ix = 0; ix < dataReader.FieldCount; ix++)
            {
                newRow[ix] = dataReader.GetValue(ix);
            }
            dataTable.Rows.Add(newRow);
        }

        private static void CreateAndLoadDataTable(DataSet recordsetData, DbDataReader dataReader)
        {
            RemoveDataTable(recordsetData);

            DataTable dataTable = new DataTable(DataTableName);
            CreateDataTableColumns(dataReader, dataTable);
            LoadDataTable(dataReader, dataTable, recordsetData);
            DataReaderNextResultOrClose(dataReader);
        }

        protected static DataSet CreateAndLoadRecordsetData(DbDataReader dataReader, TConnection activeConnection)
        {
            DataSet recordsetData = new DataSet();
            LoadRecordsetData(recordsetData, dataReader, activeConnection);
            return recordsetData;
        }

        private static void CreateDataTableColumns(DbDataReader dataReader, DataTable dataTable)
        {
            dataReader.GetSchemaTable();
            int ordinal;
            string columnName;
            for (ordinal = 0; ordinal < dataReader.FieldCount; ordinal++)
            {
                columnName = dataReader.GetName(ordinal);
                // A repeated column name gets the first free numeric suffix. Example: ID, ID, ID
                // become ID, ID1, ID2, and the copies are flagged with IsDup = true.
                bool isDuplicated = dataTable.Columns.Contains(columnName);
                if (isDuplicated)
                {
                    int i = 1;
                    while (dataTable.Columns.Contains(columnName + i.ToString()))
                    {
                        i++;
                    }
                    columnName = columnName + i.ToString();
                }
                var column = new DataColumn(columnName, dataReader.GetFieldType(ordinal));
                column.ExtendedProperties.Add("IsDup", isDuplicated);
                dataTable.Columns.Add(column);
            }
        }

        private static DataSet CreateRecordsetData()
        {
            return new DataSet
            {
                Tables ={ new DataTable(Recordset<TRecordset, TConnection, TFields, TField>.DataTableName) }
            };
        }

        private static void DataReaderNextResultOrClose(DbDataReader dataReader)
        {
            // When another result set exists, the reader is left open on it for NextRecordset.
            // Otherwise it is closed.
            if (dataReader.NextResult() == false)
            {
                dataReader.Close();
            }
        }

        private static void LoadDataTable(DbDataReader dataReader, DataTable dataTable, DataSet recordsetData)
        {
            while (dataReader.Read())
            {
                CreateAndAddDataTableRow(dataTable, dataReader);
            }

            // so all DataRows are Unchanged after the initial load
            dataTable.AcceptChanges();
            recordsetData.Tables.Add(dataTable);
        }

        /// <summary>
        ///     Initializes a not null recordset data dataset
        /// </summary>
        protected static void LoadRecordsetData(DataSet recordsetData, DbDataReader dataReader, TConnection activeConnection)
        {
            // All tables are cleared first. The schema is read before the rows, because the rows
            // consume the reader.
            recordsetData.Tables.Clear();
            AddSchemaTable(dataReader, recordsetData, activeConnection);
            CreateAndLoadDataTable(recordsetData, dataReader);
        }

        private static void RemoveDataTable(DataSet recordsetData)
        {
            if (recordsetData.Tables.Contains(DataTableName))  // cleanup the dataset
            {
                DataTable table = recordsetData.Tables[DataTableName];
                recordsetData.Tables.Remove(table);
                table.Dispose();
            }
        }

        protected static void ResetDataSetQueue(IList<DataSet> dataSetQueue)
        {
            while (dataSetQueue.Any())
            {
                // Each queued DataSet is removed and disposed, so the queue ends empty.
                DataSet dataSet = dataSetQueue.Dequeue();
                dataSet.Dispose();
            }
        }

        /// <summary>
        ///     Default method for creating a DbCommand object
        /// </summary>
        private DbCommand CreateDbCommand()
        {
            // A command made from the active connection is already bound to it. Otherwise the
            // provider creates an unbound command.
            if (ActiveConnection != null)
            {
                return ActiveConnection.CreateCommand();
            }
            return CreateProviderCommand();
        }
        /// <summary>
        ///     Default method for creating a DbDataAdapter object
        /// </summary>
        private DbDataAdapter CreateDbDataAdapter()
        {
            return CreateProviderDataAdapter();
        }

        private void ExecuteRecordsetCommands(IEnumerable<IRecordsetCommand> recordsetCommands)
        {
            if (recordsetCommands != null && recordsetCommands.Any())
            {
                foreach (IRecordsetCommand command in recordsetCommands)
                {
                    // Commands reported as not valid are skipped without an error.
                    if (command.IsValid)
                    {
                        command.Execute();
                    }
                }
            }
        }

        private void FreeActiveConnection(TConnection connection)
        {
            // The old connection is closed only when it is being cleared and this recordset opened
            // it. A connection supplied by the caller is left open.
            if (_activeConnection != null && connection == null && _iOpenedConnection)
            {
                _activeConnection.Close();
                _iOpenedConnection = false;
            }
        }

        /// <summary>
        ///     Gets a value from the recordset based on the current position. Called by DataReader Get methods only
        /// </summary>
        /// <param Name="ordinal"></param>
        /// <param Name="dataReaderGetFunction"></param>
        private T Get<T>(int ordinal, Func<T> dataReaderGetFunction)
        {
            if (Table != null)
            {
                // With a table the value comes from the current row and is cast directly, so a
                // DBNull value fails for any T other than Object.
                return (T)Table.Rows[RowIndex][ordinal];
            }
            else
            {
                return dataReaderGetFunction();
            }
        }

        /// <summary>
        /// Loads the records of the server side cursor into the Data table so they can be filtered or sorted
        /// </summary>

        private void InitializeServerSideRecordsetForFilterOrSort()
        {
            // With no open connection nothing is loaded, and the Data table stays as it is.
            if (this._activeConnection == null || this._activeConnection.State == ConnectionState.Closed)
            {
                return; // not much we can do an empty dataset will be returned by ADO.NET data provider 
            }

            if (this.Table == null || this.Table.Columns.Count == 0)
            {
                // re-open the recordset just as if we were done with it or had just re-made it. This will cause
                // the columns to map to the correct ordinal based on how they are supposed be opened rather than the Ordinal position
                // returned by a FORWARD ONLY DATAREADER / ADO.NET CLIENT SIDE CURSOR. This cursor shifts the recordset pointer in the datacell
                // while it is reading them out one at a time.
                if (this.Command != null && this.AbsolutePosition > 1) {
                    OpenCommand(Command);
                }
                BOF = true;

                // reload the RecordsetData after the initial forward only client non cached cursor is opened.
                LoadRecordsetData(RecordsetData, DataReader, ActiveConnection);
                // a filter or sort could occur again at this point, and this code will simply return as a NOOP.
                // The DataTable is reloaded by this point and a filter can be applied to all of its records.
                
                DataRow firstRow = RecordsetData.Tables[DataTableName].NewRow();
                // The row read before this load is put back at index 0. Take trims the saved
                // values to the table's column count.
                firstRow.ItemArray = _firstRow.Take(firstRow.ItemArray.Length).ToArray();
                RecordsetData.Tables[DataTableName].Rows.InsertAt(firstRow, 0);
                firstRow.AcceptChanges();

                // The reader is kept aside for NextRecordset and cleared here, so later reads go
                // through the loaded table.
                BackupDataReader = DataReader;
                DataReader = null;

            }
        }

        private TRecordset ResetForNextRecordSet()
        {
            // The old data is dropped, and MoveNext reads the first row of the new result straight
            // from the reader.
            RecordsetData = null;
            AbsolutePosition = -1;
            MoveNext();
            // The command is cleared, so MoveFirst on the new result does not execute the first
            // query again.
            Command = null;
            return this as TRecordset;
        }

        /// <summary>
        /// Call the IRecordsetCommand.Execute Methods for all the records defined by the generated SELECT commands
        /// </summary>
        private void ResyncAllRows()
        {
            if (ActiveConnectionIsOpen)
            {
                foreach (DataRow row in Table.Rows)
                {
                    ResyncRow(row);
                }
            }

        }

        private void ResyncCurrentRow()
        {
            if (ActiveConnectionIsOpen)
            {
                ResyncRow(Table.Rows[RowIndex]);
            }
        }

        private void ResyncRow(DataRow currentRow)
        {
            var selectCommands = new SelectCommandBuilder();
            var commands = selectCommands.CreateRecordsetCommands(this, currentRow);
            ExecuteRecordsetCommands(commands);
        }

        private void ThrowInvalidConnectionException()
        {
            throw new Exception("The connection cannot be used to perform this operation.  It is either closed or invalid in this context.");
        }

        private void UpdateActiveConnection(Object activeConnection)
        {
            if (activeConnection == null)
            {
                return;
            }

            if (activeConnection is TConnection)
            {
                this.ActiveConnection = activeConnection as TConnection;
            }
            else if (activeConnection is DbConnection)
            {
                ActiveConnection = CreateConnection(activeConnection as DbConnection);
            }
            else if (activeConnection is String)
            {
                ActiveConnection = CreateConnection(activeConnection as string);
            }
        }

        private void UpdateAllRowsBatch()
        {
            if (ActiveConnectionIsOpen)
            {
                var modifiedRows = new List<DataRow>();
                var addedRows = new List<DataRow>();
                var deletedRows = new List<DataRow>();
                foreach (DataRow row in Table.Rows)
                {
                    switch (row.RowState)
                    {
                        case DataRowState.Added:
                            addedRows.Add(row);
                            break;
                        case DataRowState.Detached:
                        case DataRowState.Unchanged:
                            break;
                        case DataRowState.Deleted:
                            deletedRows.Add(row);
                            break;
                        case DataRowState.Modified:
                            modifiedRows.Add(row);
                            break;
                    }
                }

                IEnumerable<IRecordsetCommand> updates = new UpdateCommandBuilder().CreateRecordsetCommands(this, modifiedRows);
                IEnumerable<IRecordsetCommand> inserts = new InsertCommandBuilder().CreateRecordsetCommands(this, addedRows);
                IEnumerable<IRecordsetCommand> deletes = new DeleteCommandBuilder().CreateRecordsetCommands(this, deletedRows);

                LinkTransaction(updates, _activeConnection);
                LinkTransaction(inserts, _activeConnection);
                LinkTransaction(deletes, _activeConnection);

                

                var adapter = CreateDbDataAdapter();
                // we cannot use the AcceptChangesDuringUpdate option
                // because our caller c# knows they need altered, and the user may have had ANOTHER refetch behind the scenes
                // in their Save/Update event, meaning their ROWS are NOT accepted and would NOT have their data or ROWSTATE
                // set correctly 

                adapter.UpdateBatchSize = 0;
                adapter.AcceptChangesDuringUpdate = false;
                
                this.UpdateBatchCommands(adapter, updates);
                this.UpdateBatchCommands(adapter, inserts);
                this.UpdateBatchCommands(adapter, deletes);

                adapter.Dispose();

            }

        }


        // Used to update multiple record commands where one or many commands share a DbCommand object of the base type 
        // and each row has the same insert, update or delete command. Logically this is the same implementation as UpdateBatch
        // the difference being the update set is ALL ROWS not just those modified in the table.
        private void UpdateBatchCommands(DbDataAdapter adapter, IEnumerable<IRecordsetCommand> imports)
        {
            // Commands are grouped by SQL text, so rows that share a statement are handled as one
            // set.
            foreach (var filteredCommands in imports.Where(com => com.IsValid).GroupBy(com => com.Command.CommandText))
            {
                if (filteredCommands.Count() > 0)
                {
                    this.ExecuteRecordsetCommands(filteredCommands);
                }
                else
                {
                    DataTable dataTable = new DataTable();
                    var baseCommand = filteredCommands.First();
                    var oldUpdatedRowSource = baseCommand.Command.UpdatedRowSource;
                    // Row refresh from the command is turned off for the adapter run and restored
                    // afterwards.
                    baseCommand.Command.UpdatedRowSource = UpdateRowSource.None;

                    adapter.InsertCommand = baseCommand is InsertCommand ? baseCommand.Command : null;
                    adapter.DeleteCommand = baseCommand is DeleteCommand ? baseCommand.Command : null;
                    adapter.UpdateCommand = baseCommand is UpdateCommand ? baseCommand.Command : null;

                    foreach (DbParameter parameter in baseCommand.Command.Parameters)
                    {
                        dataTable.Columns.Add(parameter.ParameterName);
                    }
                    foreach (var command in filteredCommands) {
                        var dataValues = new List<Object>();
                        foreach (DbParameter parameter in command.Command.Parameters)
                        {
                            dataValues.Add(parameter.Value);
                        }
                        var dataRow = dataTable.Rows.Add(dataValues.ToArray());

                        try {

                            // any Update commands, for existing rows, must be flagged as modified
                            if (baseCommand is UpdateCommand)
                            {
                                // AcceptChanges followed by SetModified makes the row Modified, so
                                // the adapter sends it through UpdateCommand and not
                                // InsertCommand.
                                dataRow.AcceptChanges();
                                dataRow.SetModified();
                            }

                        }
                        catch (Exception e)
                        {
                            var s = e.Message;
                        }
                    }
                    
                    try
                    {
                        adapter.Update(dataTable);
                    }
                    catch (Exception e)
                    {
                        var msg = e.Message;
                    }

                    baseCommand.Command.UpdatedRowSource = oldUpdatedRowSource ;
                    dataTable.Dispose();

                }

            }
        }        

        private void UpdateAllRows()
        {
            if (ActiveConnectionIsOpen)
            {
                var modifiedRows = new List<DataRow>();
                var addedRows = new List<DataRow>();
                var deletedRows = new List<DataRow>();
                foreach (DataRow row in Table.Rows)
                {
                    switch (row.RowState)
                    {
                        case DataRowState.Added:
                            addedRows.Add(row);
                            break;
                        case DataRowState.Detached:
                        case DataRowState.Unchanged:
                            break;
                        case DataRowState.Deleted:
                            deletedRows.Add(row);
                            break;
                        case DataRowState.Modified:
                            modifiedRows.Add(row);
                            break;
                    }
                }

                IEnumerable<IRecordsetCommand> updates = new UpdateCommandBuilder().CreateRecordsetCommands(this, modifiedRows);
                IEnumerable<IRecordsetCommand> inserts = new InsertCommandBuilder().CreateRecordsetCommands(this, addedRows);
                IEnumerable<IRecordsetCommand> deletes = new DeleteCommandBuilder().CreateRecordsetCommands(this, deletedRows);

                 LinkTransaction(updates, _activeConnection);
                 LinkTransaction(inserts, _activeConnection);
                 LinkTransaction(deletes, _activeConnection);

                // Updates run first, then inserts, then deletes.
                ExecuteRecordsetCommands(updates);
                ExecuteRecordsetCommands(inserts);
                ExecuteRecordsetCommands(deletes);
            }
        }
        /// <summary>
        /// Update command with new connection object (typically during field clone operations)
        /// </summary>

        private void UpdateCommandConnection()
        {
            if (this._command != null)
            {
                if (this._activeConnection == null)
                {
                    this._command.Connection = null;
                }
                else
                {
                    DbConnection dbConnection = this._activeConnection.DbConnection;
                    // The command's connection is replaced only when it differs, so a command
                    // already on the right connection is left as it is.
                    if (dbConnection != this._command.Connection)
                    {
                        // some data readers may want to keep the connection or will only work with the exact
                        // type of connection created with the provider
                        this._command.Connection = dbConnection;
                    }
                }
            }
        }

        private void UpdateCurrentRow()
        {
            if (ActiveConnectionIsOpen)
            {
                IEnumerable<IRecordsetCommand> commands = null;

                // The row at the current position is written, so the position must be valid when
                // this runs.
                DataRow activeRow = Table.Rows[RowIndex];

                // AddNew() was called, but additional field changes may have occurred before calling update.
                // This block is for catching cases of human or developer error where the user may expect it not to occur or Edit was not correctly called
                if (this._insertPending == true && activeRow.RowState == DataRowState.Modified)
                {
                    commands = new InsertCommandBuilder().CreateRecordsetCommands(this, activeRow);
                    _insertPending = false;
                }
                else
                {
                    var rowState = activeRow.RowState;
                    switch (rowState)
                    {
                        case DataRowState.Added:
                            commands = new InsertCommandBuilder().CreateRecordsetCommands(this, activeRow);
                            break;
                        case DataRowState.Deleted:
                            commands = new DeleteCommandBuilder().CreateRecordsetCommands(this, activeRow);
                            break;
                        case DataRowState.Modified:
                            commands = new UpdateCommandBuilder().CreateRecordsetCommands(this, activeRow);
                            break;
                    }
                }

             

                 LinkTransaction(commands, _activeConnection);

                // A row that is still Added while an insert is pending is not written here, even
                // though its commands were built.
                if (!_insertPending || activeRow.RowState != DataRowState.Added)
                {
                    ExecuteRecordsetCommands(commands);
                }
            }
        }

        private void UpdateCursorAndLockTypes(CursorTypeEnum cursorType, LockTypeEnum lockType)
        {

            UpdateCursorType(cursorType);
            UpdateLockType(lockType);
        }

        private void UpdateCursorType(CursorTypeEnum cursorType)
        {
            // An unspecified cursor or lock type keeps the current setting and does not reset it.
            if (cursorType != CursorTypeEnum.adOpenUnspecified)
            {
                this.CursorType = cursorType;
            }
        }

        private void UpdateLockType(LockTypeEnum lockType)
        {
            if (lockType != LockTypeEnum.adLockUnspecified)
            {
                this.LockType = lockType;
            }
        }

        /// <summary>
        /// Persist changes made to the filter back to the parent datatable
        /// </summary>

        [OnSerializing]
        internal void OnSerializingMethod(StreamingContext context)
        {
            // Edits made in the filtered or sorted child table are copied back to the parent
            // before serialization, because the child table is not serialized.
            if (this._relTable != null)
            {
                _relTable.ApplyChangesToParent();
            }
        }

        public void Requery(ExecuteOptionEnum Options = ExecuteOptionEnum.adOptionUnspecified)
        {
        }

        /// <summary>
        ///     Returns the default view of the Data table for data binding
        /// </summary>
        System.Collections.IList IListSource.GetList()
        {
            // Data binding uses the Data table's default view, so it shows whatever filter or sort
            // that view has.
            return Table.DefaultView;
        }

        bool IListSource.ContainsListCollection { get { return false; } }
        #region Event Raisers

        private void RaiseMoveComplete()
        {
            if (this.MoveComplete != null)
                this.MoveComplete(this, EventArgs.Empty);
        }
        #endregion

        #region Events

        public event EventHandler MoveComplete;      
        #endregion
    }

}
