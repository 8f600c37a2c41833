/*
 * Implements a cursor-style recordset over a provider's DbCommand and DbDataReader. Each result
 * set is copied into a DataSet holding a "SchemaTable" table and a "Data" table, which is then
 * navigated with a 1-based position. Open picks a loader by the type of its source; OpenCommand
 * loads the first result into RecordsetData and queues every further result as its own DataSet in
 * DataSetQueue, which NextRecordset turns into recordsets. Filter and Sort keep the full table in
 * _backupTable and swap in a child table built from its DefaultView, writing the child's changes
 * back to the parent before each swap and before serialization. Row edits are sent through insert,
 * update and delete command builders, one row at a time or in batch mode via UpdateBatch, and
 * position reads and moves funnel into AttemptRaiseMoveComplete, which raises MoveComplete.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Data.Common;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Runtime.Serialization;
using System.Text;
using System.Text.RegularExpressions;
using System.Xml;
using System.Xml.Serialization;

using Extensions;

namespace MigrationSupport.DataLib
{
	/// <summary>
	/// Source functions:
	/// http://msdn.microsoft.com/en-us/library/windows/desktop/ms677573(v=vs.85).aspx
	/// </summary>
	[Serializable]
	public abstract class Recordset<TRecordset, TConnection, TFields, TField> : IRecordset, IRecordset<TConnection, TFields, TField>, IDisposable, IListSource where TRecordset : class, IRecordset, new() where TConnection : class, IConnection, IDisposable where TFields : IFields where TField : class, IField
	{
		/// <summary>
		/// Name under which the loaded rows live in RecordsetData; Filter, Sort, NextRecordset and
		/// the loaders look the table up by this name, and Table falls back to it when
		/// internalDataTable is empty.
		/// </summary>
		public static readonly string DataTableName = "Data";
		/// <summary>
		/// Name of the column-metadata table; AddSchemaTable stores the reader's schema under it,
		/// and SchemaTable returns it before trying to build a schema from Table.
		/// </summary>
		public static readonly string SchemaTableName = "SchemaTable";

		/// <summary>
		/// Key looked up in the connection's Properties to fill blank BaseCatalogName cells in the
		/// schema table.
		/// </summary>
		private const string INITIAL_CATALOG = "Initial Catalog";

		internal string internalDataTable = ""; // this is the table within our Database DataSet which will be used for working with data - when operating in memory, this table is deleted

		/// <summary>
		/// 1-based position of the current row, with RowIndex one less; values below 1 are markers
		/// rather than rows: -1 before a first MoveNext, -2 when BOF is set and -3 when EOF is set.
		/// </summary>
		private int _absolutePosition;

		[NonSerialized]
		private TConnection _activeConnection;

		[NonSerialized]
		private DbDataReader _backupDataReader;

		/// <summary>
		/// Full, unfiltered table kept aside while a Filter or Sort is active; the DataSet then
		/// holds a child table under DataTableName instead, and the backup is put back before the
		/// next filter or sort is built.
		/// </summary>
		private DataTable _backupTable;

		[NonSerialized]
		private Dictionary<int, DataRow> _bookmarks = new Dictionary<int, DataRow>(); // collection of remembered bookmarks

		private bool _bof;

		[NonSerialized]
		private DbCommand _command;

		[NonSerialized]
		private DbDataReader _dataReader;

		[NonSerialized]
		private bool _disposed = false;

		private bool _eof;

		[NonSerialized]
		private TFields _fields;

		private string _filter = string.Empty;

		/// <summary>
		/// Values of the first row as read from the reader in OpenCommand;
		/// InitializeServerSideRecordsetForFilterOrSort puts them back as row 0 because the reader
		/// has already moved past them.
		/// </summary>
		[NonSerialized]
		private object[] _firstRow;

		private bool _isClosed = true;
		private string _sort = string.Empty;

		/// <summary>
		/// our table data
		/// </summary>
		private DataSet _recordsetData;

		/// <summary>
		/// used to peform filtering, sorting, and record manipulations
		/// </summary>
		[NonSerialized]
		private RelationalDataTable _relTable = null;

		private EditModeEnum _editMode = EditModeEnum.adEditNone;
		private ExecuteOptionEnum _executeOptions = ExecuteOptionEnum.adOptionUnspecified;
		private SerializableDictionary<string, string> _properties = null;

		/// <summary>
		/// Set only when OpenCommand opened the command's connection itself; FreeActiveConnection
		/// closes the connection only in that case.
		/// </summary>
		private bool _iOpenedConnection = false;
		/// <summary>
		/// Marks a row added by AddNew whose insert has not been sent; UpdateCurrentRow holds the
		/// insert back while the row is still Added and sends it once the row shows as Modified.
		/// </summary>
		private bool _insertPending = false;
		/// <summary>
		/// Position at which MoveComplete was last raised; compared with _absolutePosition to
		/// decide whether a move happened.
		/// </summary>
		private int _lastPos = 0;
		private int _updateCount;

		/// <summary>
		/// _fireMove forces the next AttemptRaiseMoveComplete to raise without a position change,
		/// _ignoreMove suppresses raising while Filter rebuilds the table, and _inMoveComplete
		/// stops re-entry from handlers that read BOF, EOF or AbsolutePosition.
		/// </summary>
		private bool _fireMove = false;
		private bool _ignoreMove = false;
		private bool _inMoveComplete = false;

		/// <summary>
		/// Starts closed with BOF and EOF set, an empty result-set queue, and unspecified cursor
		/// and lock types.
		/// </summary>
		public Recordset()
		{
			BOF = true;
			EOF = true;
			DataSetQueue = new List<DataSet>();
			CursorType = CursorTypeEnum.adOpenUnspecified;
			CursorLocation = CursorLocationEnum.adUseServer;
			LockType = LockTypeEnum.adLockUnspecified;
			// non-standard new-native properties
			_properties = new SerializableDictionary<string, string>();
			_bookmarks = new Dictionary<int, DataRow>();
			_editMode = EditModeEnum.adEditNone;
			_insertPending = false;
		}

		/// <summary>
		/// Picks the table Table reads from: the only table when there is one, otherwise the first
		/// whose name contains "data" in any case. With tables "SchemaTable" and "Data" it picks
		/// "Data", since the lowercase "schematable" does not contain "data".
		/// </summary>
		public void SetInternalDataTableName()
		{
			// two cases exist, we may have pulled the data in natively, either way, usually we will need the table in the RecordsetData
			// because it pulls double-duty providing the schematable used for fields, we need to use this table rather than a "Data" table
			if (RecordsetData.Tables.Count == 1) internalDataTable = RecordsetData.Tables[0].TableName; // There is only one table, so use that
			else { // We have more than one table (possibly just a single "schema" table - which we use in several places, so the use of schema may not expect this.

				// When no name matches, internalDataTable keeps whatever it held before, which is
				// empty on a fresh instance.
				foreach (DataTable dataTable in RecordsetData.Tables)
					if (dataTable.TableName.ToLower().Contains("data")) {
						internalDataTable = dataTable.TableName;
						break; // no need to look further
					}
			}

			if (internalDataTable == "") // Can't find a good table name so there is no guessing sensibly
				Utils.NotImplemented("Need to decide which table to use");
		}

		/// <summary>
		/// Wraps an existing DataSet as a client-side recordset and moves to its first row when it
		/// has any.
		/// </summary>
		internal Recordset(DataSet dataSet)
			: this()
		{
			CursorLocation = CursorLocationEnum.adUseClient;
			RecordsetData = dataSet;
            // Must run before HasRows, which reads through Table and so needs internalDataTable to
            // name a table that exists.
            SetInternalDataTableName();
            // _eof is written directly, bypassing the EOF setter's position marker; MoveFirst then
            // moves from position 0 to 1 and clears BOF.
            _eof = !HasRows;
			if (!_eof) {
				MoveFirst();
			}
		}

		/// <summary>
		/// Row index of current row
		/// </summary>
		public int AbsolutePosition
		{
			// Reading the position also gives a pending MoveComplete a chance to fire.
			get {
				AttemptRaiseMoveComplete();
				return _absolutePosition;
			}
			// Any positive position clears BOF; values below 1 are stored unchanged and act as the
			// before-first and after-last markers.
			set {
				if (value > 0)
					BOF = false;
				_absolutePosition = value;
				AttemptRaiseMoveComplete();
			}
		}

		/// <summary>
		/// Reports adEditInProgress once the current row's state is Modified and keeps that value;
		/// otherwise it returns the mode last stored by AddNew, Delete or UpdateBatch.
		/// </summary>
		public EditModeEnum EditMode
		{
			get {
				if (CurrentRow.RowState == DataRowState.Modified)
					_editMode = EditModeEnum.adEditInProgress;
				return _editMode;
			}
		}

		public event EventHandler MoveComplete;

		#region other properties

		/// <summary>
		/// The setter first lets FreeActiveConnection look at the old connection, which it closes
		/// only when the new value is null and this recordset opened it, then rebinds Command to
		/// the new connection.
		/// </summary>
		[XmlIgnore]
		public TConnection ActiveConnection
		{
			get { return _activeConnection; }
			set {
				FreeActiveConnection(value);
				_activeConnection = value;
				UpdateCommandConnection();
			}
		}

		public bool ActiveConnectionIsOpen
		{
			get { return (ActiveConnection != null && ActiveConnection.State == ConnectionState.Open); }
		}

		public DataTable BackupTable
		{
			get { return _backupTable; }
			set { _backupTable = value; }
		}

		/// <summary>
		/// The getter reports true for a recordset with no rows, whatever _bof holds.
		/// </summary>
		public bool BOF
		{
			get {
				AttemptRaiseMoveComplete();
				if (!HasRows)
					return true;
				return _bof;
			}
			// Setting BOF while EOF is false moves the position to the -2 marker, which
			// AttemptRaiseMoveComplete does not count as a move.
			set {
				if (value && !EOF)
					AbsolutePosition = -2;
				_bof = value;
			}
		}

		/// <summary>
		/// A bookmark is the current DataRow's hash code, registered on first read. Setting one
		/// moves to that row's 1-based index in Table; an unknown key is ignored.
		/// </summary>
		[XmlIgnore]
		public int Bookmark
		{
			get { // http://msdn.microsoft.com/en-us/library/windows/desktop/ms677577(v=vs.85).aspx
				// to improve performance, adding bookmark to collection at this time
				int position = Table.Rows[RowIndex].GetHashCode();
				if (!_bookmarks.ContainsKey(position))
					_bookmarks.Add(position, Table.Rows[RowIndex]);
				return position;
			}
			set {
				if (_bookmarks.ContainsKey(value)) {
					int position = Table.Rows.IndexOf(_bookmarks[value]);
					// A row at index 4 becomes position 5; a row no longer in Table gives IndexOf
					// -1, which is kept as position -1.
					if (position > -1) position = position + 1;
					AbsolutePosition = position;
				}
			}
		}

        /// <summary>
        /// Throws when the position is a marker below 1, because RowIndex is then negative.
        /// </summary>
        public DataRow CurrentRow { get { return Table.Rows[RowIndex]; } }

        public abstract DbParameter CreateParameterWithProviderDbType(string parameterName, int providerType,
															  object value);

		protected abstract TConnection CreateConnection(string connectionString);

		protected abstract TConnection CreateConnection(DbCommand dbCommand);

		protected abstract TConnection CreateConnection(DbConnection dbConnection);

		protected abstract TFields CreateFields();

		protected abstract DbCommand CreateProviderCommand();

		protected abstract DbDataAdapter CreateProviderDataAdapter();

		protected abstract void LinkTransaction(IEnumerable<IRecordsetCommand> commands, TConnection connection);

		/// <summary>
		/// The getter always returns adUseClient and the setter discards its value.
		/// </summary>
		public CursorLocationEnum CursorLocation { get { return CursorLocationEnum.adUseClient; } set {}}

		public CursorTypeEnum CursorType { get; set; }

		/// <summary>
		/// Further result sets from the same command, each loaded into its own DataSet by
		/// OpenCommand; NextRecordset hands them out and ResetDataSetQueue disposes them.
		/// </summary>
		public List<DataSet> DataSetQueue { get; set; }

		public bool EOF
		{
			get {
				AttemptRaiseMoveComplete();
				if (!HasRows)
					return true;
				return _eof;
			}
			// Setting EOF while BOF is false moves the position to the -3 marker.
			set {
				if (value && !BOF)
					AbsolutePosition = -3;
				_eof = value;
			}
		}

		/// <summary>
		/// Prefers the loaded table's columns, then the live reader, then 0 when neither exists.
		/// </summary>
		public int FieldCount {
			get { return Table != null ? Table.Columns.Count : (DataReader != null ? DataReader.FieldCount : 0); }
		}

		[XmlIgnore]
		public TFields Fields
		{
			// Created on first use by the provider's CreateFields; Close resets it so the next
			// access builds a new one.
			get {
				return _fields ?? (_fields = CreateFields());
			}
			private set { _fields = value; }
		}

		// Here is the contract for Filter
		//	http://msdn.microsoft.com/en-us/library/ms677165(v=vs.85).aspx
		// Values :
		//	a criterion string such as "LastName = 'Smith'",
		//  [PENDING RECORDS], // http://msdn.microsoft.com/en-us/library/windows/desktop/ms677578(v=vs.85).aspx
		//  [AFFECTED RECORDS],
		//  [FAILED BATCH RECORDS],
		//  [CONFLICTING RECORDS],
		//	or an array of Bookmarks.
		public string Filter
		{
			get { // http://msdn.microsoft.com/en-us/library/windows/desktop/ms677568(v=vs.85).aspx
				return _filter;
			}
			// The unfiltered table is kept in _backupTable and restored before each new filter. A
			// criterion is applied to its DefaultView, and the view is turned into a relational
			// child table that replaces "Data", so Table, navigation and Fields see only matching
			// rows while changes can be written back through _relTable.
			set {
				if (CursorLocation == CursorLocationEnum.adUseServer) {
					if (Command == null && string.Compare(_filter, value, StringComparison.OrdinalIgnoreCase) != 0 && _absolutePosition > 1)
						throw new Exception("Rowset position cannot be restarted.");
					InitializeServerSideRecordsetForFilterOrSort();
				}

				// Going from no filter to a filter while a sort's backup and child table exist:
				// the child's changes are written back and both are dropped, so the table now
				// registered as "Data" becomes the base for this filter.
				if (_filter == "" && value != "" && _backupTable != null && _relTable != null) {
					_relTable.ApplyChangesToParent();
					_backupTable = null;
					_relTable = null;
				}

				// On the first filter or sort the current "Data" table becomes the backup; a blank
				// value creates no backup and leaves the table untouched.
				if (_backupTable == null) { // check to see if we need to set the backup table -- if it already exists, there's no reason
					// to re-drop the table, nuking any existing unfilterable/deleted rows - but do not create a backup table for an emtpy filter setting
					if (!string.IsNullOrWhiteSpace(value)) // we are setting a non-empty filter - so we must redirect
						_backupTable = RecordsetData.Tables[DataTableName];
				} else {
					// Later calls put the backup back under "Data" after flushing the child's
					// edits, so every filter starts from the full row set rather than narrowing
					// the previous result.
					if (_relTable != null) 		// before nuking the table, write back to main data
						_relTable.ApplyChangesToParent();
					if (RecordsetData.Tables.Contains(DataTableName)) RecordsetData.Tables.Remove(DataTableName); // need this to remove relating (filtering) table
					RecordsetData.Tables.Add(_backupTable);
				}
				// Suppresses MoveComplete while the table is swapped; ForcedMoveComplete at the
				// end raises it once with the position reset to 1.
				_ignoreMove = true;
				_absolutePosition = 1;

				if ((HasTable) && (_backupTable != null)) {
					// our strategy is to set a default view filter based upon a view (with 3 row states) and then generate a child table based upon the view
					var baseView = DataViewRowState.CurrentRows;
					var addlRows = DataViewRowState.Added | DataViewRowState.Deleted | DataViewRowState.ModifiedCurrent;
					switch (value) {
						// Pending rows are selected only through the default view's row-state
						// filter, without a child table; RecordCount and GetList see the pending
						// rows while Table still holds every row.
						case "[PENDING RECORDS]": // only include ADDED or DELETED or MODIFIED rows
							RecordsetData.Tables[DataTableName].DefaultView.RowFilter = ""; // need to reset to clear left-overs from previous filters
							RecordsetData.Tables[DataTableName].DefaultView.RowStateFilter = addlRows;
							break;
						case "[FAILED BATCH RECORDS]":
							Utils.NotImplemented("Needs implemented see: http://msdn.microsoft.com/en-us/library/windows/desktop/ms677573(v=vs.85).aspx");
							break;
						case "[AFFECTED RECORDS]":
							Utils.NotImplemented("Needs implemented see: http://msdn.microsoft.com/en-us/library/windows/desktop/ms677573(v=vs.85).aspx");
							break;
						default:
							// A blank value also takes this branch when a backup exists, giving a
							// child table that holds all current rows.
							RecordsetData.Tables[DataTableName].DefaultView.RowFilter = value;
							RecordsetData.Tables[DataTableName].DefaultView.RowStateFilter = baseView;
							// The backup must leave the collection before the child, which uses
							// the same name, can be added.
							RecordsetData.Tables.Remove(DataTableName);
							_relTable = _backupTable.DefaultView.ToRelationalTable(DataTableName);
							RecordsetData.Tables.Add(_relTable.ChildTable);
							// Disposes any reader and recomputes EOF against the new row count:
							// with 3 matching rows and position 1, EOF becomes false.
							RefreshTableDataReader();
							break;

					}
				}
				_filter = value;
				_ignoreMove = false;
				ForcedMoveComplete();
			}
		}

		/// <summary>
		/// The table wins over the reader; a closed reader is not touched because reading HasRows
		/// from it would throw.
		/// </summary>
		public bool HasRows
		{
			get {
				if (Table != null)
					return Table.Rows.Count > 0;
				if (DataReader != null && !DataReader.IsClosed) // don't attempt to access datareader if it's nuked (this will throw)
					return DataReader.HasRows;
				return false;
			}
		}

		/// <summary>
		/// True when either DataTableName or internalDataTable names a table in RecordsetData.
		/// </summary>
		public bool HasTable
		{
			get { return (RecordsetData != null && RecordsetData.Tables.Count > 0) && (RecordsetData.Tables.Contains(DataTableName) || RecordsetData.Tables.Contains(internalDataTable)); }
		}

		public bool IsClosed
		{
			// With a reader attached, the reader's own state decides and setting the flag throws.
			get { return DataReader == null ? _isClosed : DataReader.IsClosed; }
			set {
				if (DataReader != null)
					throw new InvalidOperationException();

				_isClosed = value;
			}
		}

		public LockTypeEnum LockType { get; set; }

		public SerializableDictionary<string, string> Properties
		{
			get { return _properties; }
		}

		/// <summary>
		/// Counts the default view, so rows hidden by a filter or a row-state filter are left out;
		/// throws InvalidOperationException when both the recordset and its connection are closed.
		/// </summary>
		public int RecordCount
		{
			get {
				if (IsClosed && (State == ConnectionState.Closed))
					throw new InvalidOperationException("Operation is not allowed when the object is closed");
				if (CursorLocation == CursorLocationEnum.adUseClient)
					return Table.DefaultView.Count;
				return -1; // unknown
			}
		}

		public DataSet RecordsetData
		{
			get { return _recordsetData ?? (_recordsetData = new DataSet()); }
			set { _recordsetData = value; }
		}

		/// <summary>
		/// Converts the 1-based position to a DataRow index; a marker position gives a negative
		/// index.
		/// </summary>
		public int RowIndex
		{
			get { return _absolutePosition - 1; }
		}

		// http://msdn.microsoft.com/en-us/library/system.data.datatablereader.getschematable(v=vs.110).aspx
		public DataTable SchemaTable
		{
			// Returns the stored schema table when there is one or when no data table is loaded;
			// otherwise it reads the schema of Table through a DataTableReader, disposed
			// afterwards. A DataSet with no tables gives null.
			get {
				DataTable schemaTable = null;
				if ((RecordsetData != null) && (RecordsetData.Tables.Count > 0)) {
					if (Table == null || RecordsetData.Tables.Contains(SchemaTableName)) { // we have not loaded a schema table (possibly because we no longer have a result set)
						schemaTable = RecordsetData.Tables[SchemaTableName];
					} else { // look for a schema info
						var tableReader = new DataTableReader(Table);
						try {
							if (tableReader != null) {
								schemaTable = tableReader.GetSchemaTable();
							}
						} finally {
							if (tableReader != null) {
								tableReader.Dispose();
							}
						}
					}
				}
				return schemaTable;
			}
		}

		public string Sort
        {
			get {
				return _sort;
			}
			// Works like Filter: backs up the full table on first use, restores it after flushing
			// the child's edits, then rebuilds the "Data" child table from the backup's sorted
			// default view. An unchanged value returns early.
			set {
				if (CursorLocation == CursorLocationEnum.adUseServer) {
					if (Command == null && string.Compare(_filter, value, StringComparison.OrdinalIgnoreCase) != 0)
						throw new Exception("Current provider does not support the necessary interfaces for sorting or filtering.");
					InitializeServerSideRecordsetForFilterOrSort();
				}

				if (string.Compare(_sort, value) == 0) return;

				if ((_backupTable == null) ) {
					if (!string.IsNullOrWhiteSpace(value)) // as above with filter, we must set up a backup table prior to creating the relational table.
						_backupTable = RecordsetData.Tables[DataTableName];
				} else {
					if (_relTable != null) // before nuking the table, write back to main data
						_relTable.ApplyChangesToParent();
					if (RecordsetData.Tables.Contains(DataTableName)) RecordsetData.Tables.Remove(DataTableName);  // need this to remove relating (filtering) table
					RecordsetData.Tables.Add(_backupTable);
				}

				// Not wrapped in _ignoreMove, so this can raise MoveComplete before the table is
				// rebuilt.
				AbsolutePosition = 1;

				if ((HasTable) && (_backupTable != null)) {
					RecordsetData.Tables[DataTableName].DefaultView.Sort = value;
					RecordsetData.Tables.Remove(DataTableName); // need this to remove relating (filtering) table
					_relTable = _backupTable.DefaultView.ToRelationalTable(DataTableName);
					RecordsetData.Tables.Add(_relTable.ChildTable);
					RefreshTableDataReader();
				}
				_sort = value;
			}
		}

		private void EnsureCommand()
		{
			if (_command == null)
				_command = CreateDbCommand();
		}

		public string Source
		{
			get { return Command != null ? Command.CommandText : null; }
			// A new text replaces Command with a fresh one and drops RecordsetData, so the next
			// access starts from an empty DataSet; setting the same text keeps both.
			set {
				EnsureCommand();
				if (Command.CommandText != value) {
					Command = CreateDbCommand();
					Command.CommandText = value;
					_recordsetData = null;
				}
			}
		}

		public ConnectionState State
		{
			get {
				return ActiveConnection != null ? ActiveConnection.State : ConnectionState.Closed;
			}
		}

		public RecordStatusEnum Status
		{
			// Maps the current row's state; any state outside the four listed counts as
			// unmodified.
			get {
				switch (Table.Rows[RowIndex].RowState) {
					case DataRowState.Unchanged:
						return RecordStatusEnum.adRecUnmodified;
					case DataRowState.Added:
						return RecordStatusEnum.adRecNew;
					case DataRowState.Deleted:
						return RecordStatusEnum.adRecDeleted;
					case DataRowState.Modified:
						return RecordStatusEnum.adRecModified;
					default:
						return RecordStatusEnum.adRecUnmodified;
				}
			}
		}

		public DataTable Table
		{
			// internalDataTable wins over DataTableName when set; null until one of them names a
			// table.
			get {
				if (!HasTable) return null;
				if (!string.IsNullOrEmpty(internalDataTable)) // We need to use this because we are operating disconnected
					return RecordsetData.Tables[internalDataTable];
				return RecordsetData.Tables[DataTableName];
			}
		}

		public int UpdatedCount
		{
			get { return _updateCount; }
			set { _updateCount = value; }
		}
		#endregion

		#region extension or interface only

		IConnection IRecordset.ActiveConnection
		{
			get { return ActiveConnection; }
			// The cast throws InvalidCastException when a connection of another type is assigned
			// through IRecordset.
			set { ActiveConnection = (TConnection)value; }
		}

		// field accessors are not ideal but necessary for RS Workaround Code
		IFields IRecordset.Fields
		{
			get { return Fields; }
		}

		IField IRecordset.this[int ordinal]
		{
			get { return Fields[ordinal]; }
		}

		IField IRecordset.this[string columnName]
		{
			get { return Fields[columnName]; }
		}

		IField IRecordset.this[Enum columnEnum]
		{
			get { return Fields[columnEnum]; }
		}

		// important internal properties
		[XmlIgnore]
		internal DbCommand Command
		{
			get { return _command; }
			set { _command = value; }
		}

		[XmlIgnore]
		protected DbDataReader BackupDataReader
		{
			get { return _backupDataReader; }
			set { _backupDataReader = value; }
		}

		[XmlIgnore]
		protected DbDataReader DataReader
		{
			get { return _dataReader; }
			set { _dataReader = value; }
		}
        #endregion

		#region private/internal properties

		private bool CanDelete
		{
			// Immediate writes from Delete and AddNew need an open connection and a lock type that
			// is neither read-only nor batch; in batch mode the changes wait for UpdateBatch.
			get { return (ActiveConnectionIsOpen && LockType != LockTypeEnum.adLockReadOnly && LockType != LockTypeEnum.adLockBatchOptimistic); }
		}


		private bool CanInsert
		{
			get { return (ActiveConnectionIsOpen && LockType != LockTypeEnum.adLockReadOnly && LockType != LockTypeEnum.adLockBatchOptimistic); }
		}

		#endregion

		#region indexers

		public TField this[string columnName]
		{
			get { return Fields[columnName] as TField; }
		}

		public TField this[Enum columnEnum]
		{
			// An enum value is used as its integer ordinal: a member with value 2 reads Fields[2].
			get { return Fields[Convert.ToInt32(columnEnum)] as TField; }
		}

		public TField this[int columnIndex]
		{
			get { return Fields[columnIndex] as TField; }
		}
		#endregion

		#region methods

		/// <summary>
		/// Appends a blank row and makes it current: with 4 rows the new row is position 5,
		/// RowIndex 4. The insert is marked pending and MoveComplete is forced.
		/// </summary>
		public DataRow AddNew()
		{
			DataRow row = Table.NewRow();
			Table.Rows.Add(row);
			AbsolutePosition = Table.Rows.Count;
			RefreshTableDataReader();
			_insertPending = true;
			_fireMove = true;
			AttemptRaiseMoveComplete();
			return row;
		}

		public DataRow AddNew(DataRow newRow)
		{
			// ImportRow copies the given row into Table, so the returned object is the caller's
			// row, not the copy in the table.
			Table.ImportRow(newRow);
			AbsolutePosition = Table.Rows.Count;
			RefreshTableDataReader();
			_insertPending = true;
			_fireMove = true;
			AttemptRaiseMoveComplete();
			return newRow;
		}

		/// <summary>
		/// Adds one row from a column name, or an array of names or ordinals with matching values,
		/// then writes it when CanInsert allows and accepts it locally unless in read-only or batch
		/// mode. Argument shapes outside the handled cases add no row.
		/// </summary>
		public void AddNew(object fieldlist, object values)
		{
			if (fieldlist is String) {
				AddNew();
				Table.Rows[RowIndex][fieldlist.ToString()] = values;
				// A blank column name leaves the insert pending; a named column clears the flag,
				// so UpdateCurrentRow sends the insert at once.
				if (!string.IsNullOrWhiteSpace((string)fieldlist))
					_insertPending = false;
			} else if (fieldlist is Array) {
				var fieldListArray = fieldlist as Array;
				// Every element must be a string, or every one an int, for the array to be used;
				// OfType counts the matches, so {"A", 1} fits neither case.
				if (fieldListArray.OfType<string>().Count() == fieldListArray.Length) {
					AddNewFromStringArray(fieldListArray, values as Array);
					_insertPending = false;
				} else if (fieldListArray.OfType<int>().Count() == fieldListArray.Length) {
					AddNewFromIntArray(fieldListArray, values as Array);
					_insertPending = false;
				}
			} else if ((fieldlist == Type.Missing || fieldlist == null) && (values == Type.Missing || values == null)) {
				AddNew();
			}

			_editMode = EditModeEnum.adEditAdd;

			if (CanInsert) {
				UpdateCurrentRow();
				if (ActiveConnection != null && ActiveConnection.HasErrors)
					throw new Exception(ActiveConnection.Errors.First().Description);
			}
			// Accepting marks the row unchanged; a pending row left this way is inserted later
			// when an edit makes it Modified.
			if (LockType != LockTypeEnum.adLockReadOnly && LockType != LockTypeEnum.adLockBatchOptimistic)
				Table.Rows[RowIndex].AcceptChanges();

			AttemptRaiseMoveComplete();
		}

		public void CancelUpdate()
		{
			// Rolls the current row back to its last accepted values; a row added since the last
			// accept becomes detached and leaves Table.
			Table.Rows[RowIndex].RejectChanges();
		}

		public void Clear()
		{
			// Empties the table's rows and disposes the reader, leaving BOF and EOF set with the
			// position at -1.
			if (Table != null && Table.Rows != null) Table.Rows.Clear();
			if (DataReader != null) DataReader.Dispose();
			BOF = true;
			EOF = true;
			AbsolutePosition = -1;
		}

		IRecordset IRecordset.Clone()
		{
			return Clone();
		}

		/// <summary>
		/// Deep-copies RecordsetData and copies the queue list, but the queued DataSets and
		/// ActiveConnection are the same objects, so disposing either recordset disposes them for
		/// both. MoveFirst on the clone, already at position 1, only clears its flags.
		/// </summary>
		public TRecordset Clone()
		{
			TRecordset _recordset = default(TRecordset);
			_recordset = CreateRecordset(RecordsetData.Copy(), ActiveConnection, CursorLocation, LockType, new List<DataSet>(DataSetQueue));
			_recordset.MoveFirst();
			return _recordset;
		}

		public void Close()
		{
			// Keeps RecordsetData, so a later Open without a source can move over the same rows
			// again through OpenDefault.
			if (DataReader != null) DataReader.Close();
			Fields = default(TFields);
			_isClosed = true;
		}

		/// <summary>
		/// Current-row deletes are sent at once when CanDelete allows and accepted locally unless
		/// in read-only or batch mode; group deletes need a filter. Other affect values throw
		/// ArgumentException.
		/// </summary>
		public void Delete(AffectEnum affectRecords = AffectEnum.adAffectCurrent)
		{
			if (Table == null)
				throw new InvalidOperationException();

			switch (affectRecords) {
				case AffectEnum.adAffectCurrent:
					// A row added since the last accept becomes detached and leaves Table when
					// deleted, so there is nothing to send or accept and the method returns early.
					bool wasAdded = Table.Rows[RowIndex].RowState == DataRowState.Added;
					Table.Rows[RowIndex].Delete();
					_editMode = EditModeEnum.adEditDelete;
					if (wasAdded) {
						_insertPending = false;
						return;
					}
					if (CanDelete) {
						UpdateCurrentRow();
						if (ActiveConnection != null && ActiveConnection.HasErrors)
							throw new Exception(ActiveConnection.Errors.First().Description);
					}
					break;
				case AffectEnum.adAffectGroup:
					// With a criterion filter Table is the filtered child table, so only the
					// matching rows are marked deleted and then sent by UpdateAllRows.
					if (!string.IsNullOrWhiteSpace(Filter)) {
						foreach (DataRow row in Table.Rows)
							row.Delete();
						UpdateAllRows();
					} else {
						throw new Exception("Operation is not allowed in this context.");
					}
					break;
				case AffectEnum.adAffectAll:
				case AffectEnum.adAffectAllChapters:
				default:
					throw new ArgumentException("adAffectAll and adAffectAllChapters are not valid arguments to Delete.");
			}
			if (LockType != LockTypeEnum.adLockReadOnly && LockType != LockTypeEnum.adLockBatchOptimistic) {
				// Accepting a deleted row removes it from Table, so the same position now refers
				// to the row that followed it, if any.
				if (affectRecords == AffectEnum.adAffectCurrent) Table.Rows[RowIndex].AcceptChanges();
				else Table.AcceptChanges();
			}
		}

		public void Dispose()
		{
			Dispose(true);
			GC.SuppressFinalize(this);
		}

		public void Edit()
		{
			if (Table == null)
				throw new InvalidOperationException();
			// Starts a DataRow edit, which holds proposed values until EndEdit or AcceptChanges.
			Table.Rows[RowIndex].BeginEdit();
		}

		public void Find(string criteria)
		{
			Find(criteria, 0, SearchDirectionEnum.adSearchForward, BookmarkEnum.adBookmarkCurrent);
		}

		/// <summary>
		/// Searches forward from the current row, which can itself match, through a DataView
		/// filtered by the criteria, skipping skipRecords matches. At position 2 with matches at
		/// positions 1, 3 and 5 and skipRecords 1, position 1 is passed over, 3 counts as the
		/// skipped hit and 5 becomes current. With no match the position goes to the last row and
		/// EOF is set.
		/// </summary>
		public void Find(string criteria, int skipRecords, SearchDirectionEnum searchDirection = SearchDirectionEnum.adSearchForward,
			BookmarkEnum start = BookmarkEnum.adBookmarkCurrent)
		{
			//http://support.microsoft.com/default.aspx?scid=kb;en-us;177937

			if (BOF) throw new InvalidOperationException("A current row position must be set before calling Find.");
			if (start != BookmarkEnum.adBookmarkCurrent) Utils.NotImplemented("TODO: Implement bookmarks");
			int hits = 0;
			if (searchDirection != SearchDirectionEnum.adSearchForward) Utils.NotImplemented("TODO: Implement non forward searching");
			int currentRow = _absolutePosition;
			if (CursorLocation == CursorLocationEnum.adUseServer) InitializeServerSideRecordsetForFilterOrSort();
			// Only the exact text "= NULL" is rewritten, so "Name = NULL" becomes "Name is NULL",
			// the form DataView expressions use for null tests.
			criteria = criteria.Replace("= NULL", "is NULL"); // translate mssql to ado

			var tableView = new DataView(Table);
			tableView.RowFilter = criteria;
			var foundMatch = false;
			for (int i = 0; i < tableView.Count; i++) {
				// IndexOf plus one turns each matching row into its 1-based position for
				// comparison with the current one.
				int newRow = Table.Rows.IndexOf(tableView[i].Row) + 1;
				if (newRow < currentRow) continue;
				// filter until desired match skips exhausted
				if (hits < skipRecords) {
					hits++;
					continue;
				}
				AbsolutePosition = newRow;
				foundMatch = true;
				break;
			}

			if (!foundMatch) {
				AbsolutePosition = Table.Rows.Count;
				EOF = true;
			}
		}

		public Type GetFieldType(int ordinal)
		{
			if (Table != null) return Table.Columns[ordinal].DataType;
			return DataReader.GetFieldType(ordinal);
		}

		public string GetName(int ordinal)
		{
			if (Table != null) return Table.Columns[ordinal].ColumnName;
			return DataReader.GetName(ordinal);
		}

		/// <summary>
		/// Scans the fields from last to first without regard to case, so among names differing
		/// only in case the highest ordinal wins; a name not found falls through to the reader.
		/// </summary>
		public int GetOrdinal(string name)
		{
			if (Table != null) {
				for (var v = Fields.Count - 1; v >= 0; v--) {
					if (this[v].Name.ToLower() == name.ToLower()) return this[v].Ordinal;
				}
			}
			return DataReader.GetOrdinal(name);
		}

		private int GetLastOrdinal(string name)
		{
			if (Table != null) return Table.Columns[name].Ordinal;
			// On the reader path the comparison is case-sensitive and a missing name gives -1.
			for (var x = 0; x < DataReader.FieldCount; x++) {
				if (DataReader.GetName(x) == name) return x;
			}
			return -1;
		}

		public bool HasColumn(string name)
		{
			if (Table != null) return Table.Columns.Contains(name);
			for (int x = 0; x < DataReader.FieldCount; x++) {
				if (DataReader.GetName(x) == name) return true;
			}
			return false;
		}

		public object[,] GetRows()
		{
			return GetRows(-1, _absolutePosition, null);
		}

		public object[,] GetRows(int maxrows)
		{
			return GetRows(maxrows, _absolutePosition, null);
		}

		// grabs a (numRows X Numcols) array of database values, copies them over,
		// and returns a (row, col) object
		public object[,] GetRows(int maxrows, int start)
		{
			return GetRows(maxrows, start, null);
		}

		public object[,] GetRows(object[] fields)
		{
			return GetRows(-1, _absolutePosition, fields);
		}

		/// <summary>
		/// The result always has one row per table row; positions before startrow or from startrow
		/// + maxrows on stay null. With 5 rows, startrow 2 and maxrows 2, array rows 1 and 2 are
		/// filled and rows 0, 3 and 4 stay null. A maxrows below 0 means no limit.
		/// </summary>
		public object[,] GetRows(int maxrows, int startrow, object[] fields)
		{
			DataRowCollection rows = Table.Rows;
			int rowCount = rows.Count;
			int colCount = fields != null ? fields.Length : Table.Columns.Count;
			var ra = new object[rowCount, colCount];
			for (int x = 0; x < rowCount; x++) {
				if (x + 1 < startrow) continue;
				if (maxrows >= 0 && x + 1 >= startrow + maxrows) break;
				DataRow row = rows[x];
				for (int y = 0; y < colCount; y++) {
					// A string in fields is read as a column name; anything else is converted to
					// an ordinal.
					ra[x, y] = fields == null ? row[y] : (fields[y] is string ? row[(string)fields[y]] : row[Convert.ToInt32(fields[y])]);
				}
			}
			return ra;
		}

		public string GetString()
		{
			return GetString(-1, "\t", "\r\n", "");
		}

		public string GetString(int numRows)
		{
			return GetString(numRows, "\t", "\r\n", "");
		}

		public string GetString(int numRows, string columnDelimiter)
		{
			return GetString(numRows, columnDelimiter, "\r\n", "");
		}

		public string GetString(int numRows, string columnDelimiter, string rowDelimiter)
		{
			return GetString(numRows, columnDelimiter, rowDelimiter, "");
		}

		public string GetString(string columnDelimiter, string rowDelimiter)
		{
			return GetString(-1, columnDelimiter, rowDelimiter, "");
		}

		/// <summary>
		/// Reads the values through Fields and calls MoveNext after each row, so it starts at the
		/// current row and leaves the position past the last row written. Columns are joined by
		/// columnDelimiter, every row ends with rowDelimiter including the last, and null or DBNull
		/// values are written as nullExpr.
		/// </summary>
		public string GetString(int numRows, string columnDelimiter, string rowDelimiter, string nullExpr)
		{
			int colCount = Fields.Count;
			object value = null;
			string retVal;
			if (Table == null) retVal = "";
			else {
				// -1 means all rows; the count is only an upper bound, since writing stops at EOF.
				if (numRows == -1) numRows = Table.Rows.Count;
				// A 3-column, 100-row request reserves 3 × 100 × 12 = 3600 characters.
				var estSize = colCount * numRows * 12; // Estimate 12 bytes per subString
				var ret = new StringBuilder(estSize);
				for (var i = 0; i < numRows; i++) {
					if (EOF) break;
					for (var x = 0; x < colCount; x++) {
						value = Fields[x].Value;
						if ((value == null) || (DBNull.Value == value))
							ret.Append(nullExpr);
						else
							ret.Append(value);
						ret.Append(x != colCount - 1 ? columnDelimiter : "");
					}
					ret.Append(rowDelimiter);
					// The loop stops once EOF is reached, so a short recordset can stop early with
					// fewer than numRows rows.
					if (EOF) break;
					MoveNext();
				}

				retVal = ret.ToString();
			}
			return retVal;
		}

		public string GetString(StringFormatEnum fmt, int numRows, string columnDelimiter, string rowDelimiter, string nullExpr)
		{
			if (fmt != StringFormatEnum.adClipString)
				Utils.NotImplemented("TODO: Implement other string format", "format", fmt);
			return GetString(numRows, columnDelimiter, rowDelimiter, nullExpr);
		}

		public object GetValue(int ordinal)
		{
			// An empty table yields DBNull; otherwise the value comes from the current table row,
			// or from the reader when no table is loaded.
			if (Table != null && Table.Rows.Count == 0)
				return DBNull.Value;
			return Get(ordinal, () => DataReader.GetValue(ordinal));
		}

		public void InitializeRecordsetData()
		{
			RecordsetData = CreateRecordsetData();
		}

		public void Move(int numRecords, int start)
		{
			// Converts a move relative to start into steps from the current position: at position
			// 2 with start 1 and numRecords 3 the step is 1 + 3 - 2 = 2, so MoveNext runs twice.
			int skip = start + numRecords - _absolutePosition;
			Move(skip);
		}

		public void Move(int numRecords)
		{
			// Steps one row at a time; a negative count calls MovePrevious that many times, and 0
			// does nothing.
			if (numRecords > 0)
				for (int i = 0; i < numRecords; i++)
					MoveNext();
			else
				for (int i = 0; i > numRecords; i--)
					MovePrevious();
		}

		public void MoveFirst()
		{
			// Already on row 1, only the flags are cleared. Otherwise, unless BOF is set, the
			// position is reset to -1, and MoveNext turns any position below 1 into 1.
			if (_absolutePosition != 1) {
				if (!BOF) {
					_absolutePosition = -1;
					if (CursorLocation == CursorLocationEnum.adUseServer && Command != null) OpenCommand(Command);
				}
				MoveNext();
			} else {
				EOF = false;
				BOF = false;
			}
		}

		public void MoveLast()
		{
			if (CursorLocation == CursorLocationEnum.adUseServer)
				throw new Exception("Rowset does not support fetching backward.");
			// Jumps to the last row by count and clears both flags directly, bypassing the
			// setters' marker positions; an empty table gives position 0.
			_absolutePosition = Table.Rows.Count;
			_eof = false;
			_bof = false;
            AttemptRaiseMoveComplete();
		}

		public bool MoveNext()
		{
			bool read = false;
			// With a table a move succeeds while the position is below the row count, and any
			// position below 1 moves to row 1. At position 3 of 3 rows the move fails, EOF is set
			// and, because BOF is false, the position becomes the -3 marker.
			if (Table != null)
				read = _absolutePosition < Table.Rows.Count && Table.Rows.Count > 0;
			else
				read = DataReader.Read();

			if (read) {
				if (BOF) BOF = false;
				if (_absolutePosition > 0) _absolutePosition++; else _absolutePosition = 1;
                AttemptRaiseMoveComplete();
            }

			EOF = !read;
			return read;
		}

		public void MovePrevious()
		{
			if (CursorLocation == CursorLocationEnum.adUseServer)
				throw new Exception("Rowset does not support fetching backward.");
			// Moving back from row 1 sets BOF, which moves the position to the BOF marker.
			AbsolutePosition--;
			if (_absolutePosition < 1) BOF = true;
            AttemptRaiseMoveComplete();
        }

        IRecordset IRecordset.NextRecordset()
		{
			return NextRecordset();
		}

		IRecordset IRecordset.NextRecordset(out int recordsAffected)
		{
			return NextRecordset(out recordsAffected);
		}

		public TRecordset NextRecordset()
		{
			int recordsAffected;
			return NextRecordset(out recordsAffected);
		}

		/// <summary>
		/// On a client cursor the next queued DataSet becomes a new recordset that shares this
		/// one's queue list, and recordsAffected is its "Data" row count, such as 7 for a seven-row
		/// result. On a reader-based cursor the reader is advanced and this same instance is
		/// returned. Nothing left gives -1 and null.
		/// </summary>
		public TRecordset NextRecordset(out int recordsAffected)
		{
			recordsAffected = -1;
			if (CursorLocation == CursorLocationEnum.adUseClient) {
				if (DataSetQueue.Count > 0) {
					DataSet nextSet = DataSetQueue.Dequeue();
					var recordSet = CreateRecordset(nextSet, ActiveConnection, CursorLocation, LockType, DataSetQueue);
					recordsAffected = nextSet.Tables[DataTableName].Rows.Count;
					return recordSet;
				}
			} else if (DataReader != null && DataReader.NextResult()) {
				return ResetForNextRecordSet();
			} else if (Table != null) {
				if (DataReader != null) DataReader.Dispose();
				DataReader = BackupDataReader;
				BackupDataReader = null;

				if (!DataReader.IsClosed) return ResetForNextRecordSet();
			}
			return default(TRecordset);
		}

		/// <summary>
		/// Applies the connection and any specified cursor and lock types, then loads from the
		/// source by its runtime type; a null source reopens what is already loaded or the stored
		/// Command.
		/// </summary>
		public void Open(object source = null, object activeConnection = null, CursorTypeEnum cursorType = CursorTypeEnum.adOpenUnspecified, LockTypeEnum lockType = LockTypeEnum.adLockUnspecified, ExecuteOptionEnum options = ExecuteOptionEnum.adOptionUnspecified)
		{
			_executeOptions = options;
			UpdateActiveConnection(activeConnection);
			UpdateCursorAndLockTypes(cursorType, lockType);

			if (source == null)
				OpenDefault();
			else if (source is string)
				OpenString(source as string);
			else if (source is DbCommand)
				OpenCommand(source as DbCommand);
			else if (source is Stream)
				OpenStream(source as Stream);
			else if (source is XmlDocument)
				OpenXmlDocument(source as XmlDocument);
			else if (source is Command<TConnection>)
				OpenCommand((DbCommand)(source as Command<TConnection>));
			else
				throw new ArgumentException("The source parameter must be a string or DbCommand");
			// Loaded rows are accepted so they start as unchanged, and the forced flag makes the
			// next position read raise MoveComplete.
			if (Table != null) Table.AcceptChanges();
			_fireMove = true;
		}

		// Refresh dependent resources
		public void RefreshTableDataReader()
		{
			// With the rows in a table the reader is no longer needed, so it is disposed. EOF is
			// recomputed from the position: position 4 over 3 rows sets EOF, and with BOF false
			// the position becomes -3; no table also means EOF.
			if (DataReader != null) DataReader.Dispose();
			EOF = (Table != null ? _absolutePosition > Table.Rows.Count : true);
			_isClosed = false;
		}

		/// <summary>
		/// Reruns the stored command text on the current connection, since a null connection
		/// argument leaves ActiveConnection unchanged; with no Source the recordset just stays
		/// closed.
		/// </summary>
		public void Requery(ExecuteOptionEnum Options = ExecuteOptionEnum.adOptionUnspecified)
		{
			Close();
			if (!string.IsNullOrEmpty(Source))
				Open(Source, null, CursorTypeEnum.adOpenUnspecified, LockTypeEnum.adLockUnspecified);
		}

		IList IListSource.GetList()
		{
			// Binds through the current table's default view, so bound controls see its row filter
			// and row-state filter; no table gives an empty view.
			if (Table == null) return new DataView(); else return Table.DefaultView;
		}

		bool IListSource.ContainsListCollection
		{
			get { return false; }
		}

		// Related: http://msdn.microsoft.com/en-us/library/windows/desktop/ms675810(v=vs.85).aspx
		public void Resync(AffectEnum affectRecords = AffectEnum.adAffectAll, ResyncEnum resyncValues = ResyncEnum.adResyncAllValues)
		{
			// Re-reads rows through SelectCommandBuilder commands when the connection is open;
			// adResyncUnderlyingValues throws, and affect values other than all or current do
			// nothing.
			if (resyncValues == ResyncEnum.adResyncUnderlyingValues) throw new NotImplementedException();
			switch (affectRecords) {
				case AffectEnum.adAffectAll:
					ResyncAllRows();
					break;
				case AffectEnum.adAffectCurrent:
					ResyncCurrentRow();
					break;
			}
		}

		// http://msdn.microsoft.com/en-us/library/windows/desktop/ms676558(v=vs.85).aspx
		public void Save(string filePath, PersistFormatEnum persistFormat)
		{
			// Writes the current table with its schema as XML; while a filter or sort is active
			// that is the child table.
			Table.WriteXml(filePath, XmlWriteMode.WriteSchema);
		}

		public void Save(Stream saveToStream, PersistFormatEnum persistFormat)
		{
			var tempMemoryStream = new MemoryStream();
			Table.WriteXml(tempMemoryStream, XmlWriteMode.WriteSchema);
			saveToStream.LoadFromStream(tempMemoryStream);
		}

		public void SetSource(string source)
		{
			// Unlike the Source property, this refuses to change while open and always replaces
			// the command, even with the same text.
			if (!IsClosed)
				throw new InvalidOperationException("The Source property can not be set while the Recordset is in an open state.");
			Command = CreateDbCommand();
			Command.CommandText = source;
		}

		public void Update(object[] fields, object[] values)
		{
		}

		public void UpdateBatch(AffectEnum affectRecords = AffectEnum.adAffectAll)
		{
			// Does nothing without a loaded table and an open connection; only batch-optimistic
			// mode sends rows, either the current row or every pending row through UpdateAllRows.
			// The edit mode is reset even when sending throws.
			if (Table != null && ActiveConnectionIsOpen) {
				bool sent = false;
				try {
					if (LockType == LockTypeEnum.adLockBatchOptimistic) {
						if (affectRecords == AffectEnum.adAffectCurrent)
							UpdateCurrentRow();
						else
							UpdateAllRows();
					}
					sent = true;
				} finally {
					// The local changes are accepted only when the write did not throw. It also
					// runs in non-batch modes, where nothing was sent.
					if (sent && affectRecords == AffectEnum.adAffectCurrent)
						Table.Rows[RowIndex].AcceptChanges();
					else if (sent)
						Table.AcceptChanges();

					_editMode = EditModeEnum.adEditNone;
				}
			}
		}

		public void Update()
		{
			// http://msdn.microsoft.com/en-us/library/windows/desktop/ms677532(v=vs.85).aspx
			//Implicit Update: In immediate update mode (that is, when the LockType is not adLockBatchOptimistic), calling
			// Update after changing field values invokes an implicit update of the data source for the current record.
			//Explicit Update: 	In batch update mode (that is, when LockType is adLockBatchOptimistic), you must call
			//UpdateBatch to transmit all changes to the provider since the last time you called UpdateBatch.
			if (Table != null) {
				// Batch mode defers to UpdateBatch; the optimistic, pessimistic and unspecified
				// modes send the current row and fail on any error the connection collected.
				if (LockType == LockTypeEnum.adLockBatchOptimistic)
					UpdateBatch();
				else {
					try {
						if (LockType == LockTypeEnum.adLockOptimistic ||
							LockType == LockTypeEnum.adLockUnspecified ||
							LockType == LockTypeEnum.adLockPessimistic) {
							UpdateCurrentRow();
							if (ActiveConnection != null && ActiveConnection.HasErrors)
								throw new Exception(ActiveConnection.Errors.First().Description);
						}
					} finally {
						// Runs even when the send or the error check throws, so the row is marked
						// unchanged locally either way; in read-only mode this is the only step.
						Table.Rows[RowIndex].AcceptChanges();
					}
				}
			}
		}
		#endregion

		#region        private methods
		/// <summary>
		/// Clears queued results, obtains and opens a connection, runs the command with key
		/// information and loads the first result into RecordsetData; every further result in the
		/// batch becomes its own DataSet in DataSetQueue. The cursor then moves to the first row
		/// and the command is stored for reopening.
		/// </summary>
		internal void OpenCommand(DbCommand source)
		{
			ResetDataSetQueue(DataSetQueue);
			if (ActiveConnection == null)
				ActiveConnection = CreateConnection(source);
			if (ActiveConnection == null)
				throw new ArgumentException("An ActiveConnection is required to open a Recordset.");
			source.CommandTimeout = ActiveConnection.CommandTimeout;
			// Opening here records ownership, which lets FreeActiveConnection close the connection
			// when ActiveConnection is later cleared.
			if (source.Connection.State != ConnectionState.Open) {
				source.Connection.Open();
				_iOpenedConnection = true;
			}
			// Text with none of these words as a whole word is taken as a procedure name:
			// "GetOrders" becomes "exec GetOrders", while "select * from T" is left alone.
			if (source.CommandType == CommandType.Text) {
				var re = new Regex(@"\b(select|insert|exec|delete|update|set|execute)\b", RegexOptions.IgnoreCase | RegexOptions.Singleline);
				if (!re.Match(source.CommandText).Success)
					source.CommandText = "exec " + source.CommandText;
			}
			BOF = true;
			try {
				DbDataReader dataReader = null;
				try {
					// KeyInfo makes the reader report key columns, which may arrive as extra
					// fields past VisibleFieldCount.
					dataReader = source.ExecuteReader(CommandBehavior.KeyInfo);
				} catch (InvalidOperationException ioe) {
					Debug.WriteLine(ioe.Message);
					// An InvalidOperationException on execute leads to one retry after the
					// connection is closed and reopened.
					dataReader = resetDataReader(source, dataReader);
				}
				LoadRecordsetData(this, RecordsetData, dataReader, ActiveConnection);
				// in the event that there is more than one result set in this batch, we need to queue up the others
				while (!dataReader.IsClosed) {
					DataSet dataSet = CreateAndLoadRecordsetData(this, dataReader, ActiveConnection);
					DataSetQueue.Add(dataSet);
				}
			} catch (DbException exception) {
				// The error is recorded on the connection through AddError before being rethrown.
				ActiveConnection.AddError(exception);
				throw exception;
			}
			// MoveNext from a position below 1 lands on the first loaded row, or sets EOF for an
			// empty result.
			MoveNext();

			if (!EOF && DataReader != null) {
				_firstRow = new object[DataReader.FieldCount];
				DataReader.GetValues(_firstRow);
			}
			Command = source;
			_isClosed = false;
		}

		/// <summary>
		/// The dataReader argument is not read; it is replaced by a reader from a fresh execution
		/// on the reconnected connection.
		/// </summary>
		private static DbDataReader resetDataReader(DbCommand source, DbDataReader dataReader)
		{
			source.Connection.Close();
			source.Connection.Open();
			dataReader = source.ExecuteReader(CommandBehavior.KeyInfo);
			return dataReader;
		}

		/// <summary>
		/// Reopens without a new source: rows already loaded are navigated again from the first,
		/// otherwise the stored Command is executed; with neither a table nor a connection it
		/// throws.
		/// </summary>
		internal void OpenDefault()
		{
			_absolutePosition = -1;
			ResetDataSetQueue(DataSetQueue);
			if (Table != null)
				MoveFirst();
			else if (ActiveConnection == null)
				ThrowInvalidConnectionException();
			else if (Command != null)
				OpenCommand(Command);
			if (ActiveConnection == null) CursorLocation = CursorLocationEnum.adUseClient;
			_isClosed = false;
		}

		internal void OpenStream(Stream source)
		{
			Utils.NotImplemented("TODO: Implement open stream", "source", source);
		}

		/// <summary>
		/// Renames the table to "Data" and adds it as the recordset's rows; the table must not
		/// already belong to another DataSet, which DataTableCollection.Add rejects.
		/// </summary>
		internal void OpenDataTable(DataTable table)
		{
			table.TableName = "Data";
			_isClosed = false;
			_absolutePosition = -1;
			ResetDataSetQueue(DataSetQueue);
			RecordsetData.Tables.Add(table);
			CursorLocation = CursorLocationEnum.adUseClient;
		}

		internal void OpenString(string source)
		{
			// A path ending in ".xml", in any case, is read as a saved file; any other string runs
			// as command text and needs a connection.
			if (source.ToLower().EndsWith(".xml"))
				OpenXmlDocument(source);
			else {
				if (ActiveConnection == null)
					throw new ArgumentException("An ActiveConnection is required to open a Recordset.");
				DbCommand command = CreateDbCommand();
				command.CommandText = source;
				OpenCommand(command);
			}
		}

		internal void OpenXmlDocument(XmlDocument source)
		{
			Utils.NotImplemented("TODO: Implement Recordset XML Deserialization", "source", source);
		}

		/// <summary>
		/// Replaces RecordsetData with a set holding an empty "Data" table, reads the schema and
		/// rows from the file into it, and adds the schema of the loaded table as a second table.
		/// </summary>
		internal void OpenXmlDocument(string source)
		{
			//http://msdn.microsoft.com/en-us/library/windows/desktop/bb208036(v=vs.85).aspx
			RecordsetData = CreateRecordsetData();
			RecordsetData.Tables[DataTableName].ReadXmlSchema(source);
			RecordsetData.Tables[DataTableName].ReadXml(source);
			RecordsetData.Tables.Add(RecordsetData.Tables[DataTableName].CreateDataReader().GetSchemaTable());
		}

		/// <summary>
		/// Builds a recordset over the given DataSet at position 1; SetInternalDataTableName must
		/// run before RefreshTableDataReader, which reads Table to recompute EOF.
		/// </summary>
		protected TRecordset CreateRecordset(DataSet dataSet, TConnection connection, CursorLocationEnum cursorLocation, LockTypeEnum lockType, List<DataSet> dataSetQueue)
		{
			var recordset = new TRecordset {
				RecordsetData = dataSet,
				LockType = lockType,
				ActiveConnection = connection,
				CursorLocation = cursorLocation,
				DataSetQueue = dataSetQueue,
				AbsolutePosition = 1			// We are inserting a copy, so reset index to 1
			};
			recordset.SetInternalDataTableName();
			recordset.RefreshTableDataReader(); // so that filters, sorts, etc will work on the clone as they did on the original
			return recordset;
		}

		/// <summary>
		/// Releases the readers, the DataSet, every queued DataSet, the backup table and the
		/// command, and closes and disposes ActiveConnection even when the caller supplied it. A
		/// second call returns at once.
		/// </summary>
		protected virtual void Dispose(bool disposing)
		{
			if (_disposed) return;
			if (disposing) {
				if (DataReader != null) DataReader.Dispose();
				if (BackupDataReader != null) BackupDataReader.Dispose();
				if (RecordsetData != null) RecordsetData.Dispose();
				ResetDataSetQueue(DataSetQueue);

				if (ActiveConnection != null) {
					ActiveConnection.Close();
					ActiveConnection.Dispose();
				}
				if (_backupTable != null) _backupTable.Dispose();
				if (_bookmarks != null) _bookmarks.Clear();
				_firstRow = null;
				if (Command != null) Command.Dispose();
			}
			_disposed = true;
		}

		/// <summary>
		/// Stores the reader's column schema, or an empty table with only a BaseCatalogName column
		/// when the reader gives none, and adds a HasDefaultValue column. The table is then looked
		/// up by SchemaTableName, so the stored schema must carry that name.
		/// </summary>
		private static void AddSchemaTable(Recordset<TRecordset, TConnection, TFields, TField> recordSet, DbDataReader dataReader,
			DataSet recordsetData, TConnection activeConnection)
		{
			DataTable schemaTable = dataReader.GetSchemaTable();
			if (schemaTable == null) {
				schemaTable = new DataTable(SchemaTableName);
				schemaTable.Columns.Add(SchemaTableColumnExtended.BaseCatalogName);
			}
			schemaTable.Columns.Add(SchemaTableColumnExtended.HasDefaultValue);
			recordsetData.Tables.Add(schemaTable);

			if ((activeConnection != null) && (activeConnection.Properties != null) && (activeConnection.Properties.Count > 0)) {
				// BaseCatalogName is unlocked only while blank cells are filled from the
				// connection's "Initial Catalog" property, then locked again.
				recordsetData.Tables[SchemaTableName].Columns[SchemaTableColumnExtended.BaseCatalogName].ReadOnly = false;
				foreach (DataRow row in recordsetData.Tables[SchemaTableName].Rows) {
					// rows without a catalog name get the connection's initial catalog
					if (string.IsNullOrWhiteSpace(row[SchemaTableColumnExtended.BaseCatalogName].ToString())
						&& activeConnection.Properties.ContainsKey(INITIAL_CATALOG)) {
						row[SchemaTableColumnExtended.BaseCatalogName] = activeConnection.Properties[INITIAL_CATALOG];
					}
				}
				recordsetData.Tables[SchemaTableName].Columns[SchemaTableColumnExtended.BaseCatalogName].ReadOnly = true;
			}
			recordSet.ExtendSchema(recordSet, schemaTable);
		}

		/// <summary>
		/// Hook for providers to extend the schema table after it is stored; the base does nothing.
		/// </summary>
		protected virtual void ExtendSchema(Recordset<TRecordset, TConnection, TFields, TField> recordSet, DataTable schema)
		{
		}

		private static void CreateAndAddDataTableRow(DataTable dataTable, DbDataReader dataReader)
		{
			var row = dataTable.NewRow();
			for (int i = 0; i < dataReader.FieldCount; i++) row[i] = dataReader.GetValue(i);
			dataTable.Rows.Add(row);
		}

		private static void CreateAndLoadDataTable(DataSet recordsetData, DbDataReader dataReader)
		{
			// Replaces any existing "Data" table, disposing it, copies all rows of the current
			// result, then moves the reader to the next result or closes it.
			RemoveDataTable(recordsetData);

			var dataTable = new DataTable(DataTableName);
			CreateDataTableColumns(dataReader, dataTable);
			LoadDataTable(dataReader, dataTable, recordsetData);
			DataReaderNextResultOrClose(dataReader);
		}

		private static DataSet CreateAndLoadRecordsetData(Recordset<TRecordset, TConnection, TFields, TField> recordSet, DbDataReader dataReader,
			TConnection activeConnection)
		{
			var dataSet = new DataSet();
			LoadRecordsetData(recordSet, dataSet, dataReader, activeConnection);
			return dataSet;
		}

		protected virtual DataTable GetSchemaTable()
		{
			return null;
		}

		/// <summary>
		/// Builds one column per reader field with the field's type. Duplicate names get the
		/// smallest free numeric suffix: fields Id, Id, Id become Id, Id1, Id2, each duplicate
		/// carrying IsDup, the first Id column as Dup and its suffix as DupCnt.
		/// </summary>
		private static void CreateDataTableColumns(DbDataReader dataReader, DataTable dataTable)
		{
			dataReader.GetSchemaTable();
			var foundNames = new List<DataColumn>();
			for (int i = 0; i < dataReader.FieldCount; i++) {
				String colName = dataReader.GetName(i);
				bool isDup = dataTable.Columns.Contains(colName);
				DataColumn dupCol = null;
				int dupCnt = 0;
				if (isDup) {
					dupCol = dataTable.Columns[colName];
					int c = 1;
					while (dataTable.Columns.Contains(colName + c)) c++;
					colName = colName + c;
					dupCnt = c;
				}
				var colType = dataReader.GetFieldType(i);
				var col = new DataColumn(colName, colType);
				col.ExtendedProperties.Add("IsDup", isDup);
				if (isDup) {
					col.ExtendedProperties.Add("Dup", dupCol);
					col.ExtendedProperties.Add("DupCnt", dupCnt);
				}
				// Fields past VisibleFieldCount, such as key columns added by KeyInfo, are kept
				// but hidden from XML output.
				if (i >= dataReader.VisibleFieldCount) col.ColumnMapping = MappingType.Hidden;
				dataTable.Columns.Add(col);
			}
		}

		private static DataSet CreateRecordsetData()
		{
			var dataSet = new DataSet();
			dataSet.Tables.Add(new DataTable(DataTableName));
			return dataSet;
		}

		private static void DataReaderNextResultOrClose(DbDataReader dataReader)
		{
			bool moreTables = dataReader.NextResult();
			if (!moreTables) dataReader.Close();
		}

		/// <summary>
		/// Rows are accepted before the table joins the DataSet, so loaded data reads as unchanged
		/// and is not picked up as inserts by later updates.
		/// </summary>
		private static void LoadDataTable(DbDataReader dataReader, DataTable dataTable, DataSet recordsetData)
		{
			while (dataReader.Read())
				CreateAndAddDataTableRow(dataTable, dataReader);
			dataTable.AcceptChanges();
			recordsetData.Tables.Add(dataTable);
		}

		/// <summary>
		/// Clears the DataSet, then adds the schema table before the data table;
		/// SetInternalDataTableName picks the latter by its "Data" name.
		/// </summary>
		private static void LoadRecordsetData(Recordset<TRecordset, TConnection, TFields, TField> recordSet, DataSet recordsetData, DbDataReader dataReader, TConnection activeConnection)
		{
			recordsetData.Tables.Clear();
			AddSchemaTable(recordSet, dataReader, recordsetData, activeConnection);
			CreateAndLoadDataTable(recordsetData, dataReader);
		}

		private static void RemoveDataTable(DataSet recordsetData)
		{
			if (recordsetData.Tables.Contains(DataTableName)) {
				var dataTable = recordsetData.Tables[DataTableName];
				recordsetData.Tables.Remove(dataTable);
				dataTable.Dispose();
			}
		}

		/// <summary>
		/// Disposes queued DataSets until the list is empty; the loop ends only as Dequeue shrinks
		/// the list.
		/// </summary>
		private static void ResetDataSetQueue(IList<DataSet> dataSetQueue)
		{
			while (dataSetQueue.Any())
				dataSetQueue.Dequeue().Dispose();
		}

		/// <summary>
		/// Values are paired with fields by position, so the values array needs at least as many
		/// elements as the field list.
		/// </summary>
		private void AddNewFromIntArray(Array fieldListArray, Array valuesArray)
		{
			AddNew();
			for (int i = 0; i < fieldListArray.Length; i++)
				Table.Rows[RowIndex][(int)fieldListArray.GetValue(i)] = valuesArray.GetValue(i);
		}

		private void AddNewFromStringArray(Array fieldListArray, Array valuesArray)
		{
			AddNew();
			for (int i = 0; i < fieldListArray.Length; i++)
				Table.Rows[RowIndex][(string)fieldListArray.GetValue(i)] = valuesArray.GetValue(i);
		}

		/// <summary>
		/// A command from the active connection is bound to it; without one the provider's unbound
		/// command is used.
		/// </summary>
		private DbCommand CreateDbCommand()
		{
			return ActiveConnection != null ? ActiveConnection.CreateCommand() : CreateProviderCommand();
		}

		private DbDataAdapter CreateDbDataAdapter()
		{
			return CreateProviderDataAdapter();
		}

		/// <summary>
		/// Null or empty input does nothing; commands whose IsValid is false are skipped with only
		/// a debug message.
		/// </summary>
		private void ExecuteRecordsetCommands(IEnumerable<IRecordsetCommand> recordsetCommands)
		{
			if (recordsetCommands != null && recordsetCommands.Any())
				foreach (IRecordsetCommand cmd in recordsetCommands) {
					if (cmd.IsValid) {
						Debug.WriteLine("recordsetCommand +VALID = " + cmd.Command.CommandText);
						cmd.Execute();
					} else
						Debug.WriteLine("recordsetCommand !VALID =" + cmd.ToString());
				}
		}

		/// <summary>
		/// Closes the current connection only when it is being cleared to null and this recordset
		/// opened it; swapping to another connection leaves the old one open.
		/// </summary>
		private void FreeActiveConnection(TConnection connection)
		{
			if (_activeConnection != null && connection == null && _iOpenedConnection) {
				_activeConnection.Close();
				_iOpenedConnection = false;
			}
		}

		private T Get<T>(int ordinal, Func<T> dataReaderGetFunction)
		{
			// The cell is cast, not converted, so T must match the stored type; GetValue uses
			// object.
			return Table != null ? (T)Table.Rows[RowIndex][ordinal] : dataReaderGetFunction();
		}

		/// <summary>
		/// Turns a reader-only cursor into a table so filtering and sorting can work on it. The
		/// first row was already consumed into _firstRow, so it is reinserted at index 0, trimmed
		/// to the column count, and the reader is kept as BackupDataReader and detached.
		/// </summary>
		private void InitializeServerSideRecordsetForFilterOrSort()
		{
			if (_activeConnection == null || _activeConnection.State == ConnectionState.Closed)
				return;

			if (Table == null || Table.Columns.Count == 0) {
				if (Command != null && _absolutePosition > 1) OpenCommand(Command);
				BOF = true;
				LoadRecordsetData(this, RecordsetData, DataReader, ActiveConnection);
				var row = RecordsetData.Tables[DataTableName].NewRow();
				row.ItemArray = _firstRow.Take(row.ItemArray.Length).ToArray();
				RecordsetData.Tables[DataTableName].Rows.InsertAt(row, 0);
				BackupDataReader = DataReader;
				DataReader = null;
			}
		}

		private TRecordset ResetForNextRecordSet()
		{
			// Dropping RecordsetData leaves Table null, so MoveNext reads the first row of the new
			// result from the reader.
			RecordsetData = null;
			_absolutePosition = -1;
			MoveNext();
			Command = null;
			return this as TRecordset;
		}

		private void ResyncAllRows()
		{
			if (!ActiveConnectionIsOpen) return;
			foreach (DataRow row in Table.Rows) {
				ResyncRow(row);
			}
		}

		private void ResyncCurrentRow()
		{
			if (!ActiveConnectionIsOpen) return;
			ResyncRow(Table.Rows[RowIndex]);
		}

		private void ResyncRow(DataRow currentRow)
		{
			var resyncCommand = new SelectCommandBuilder();
			IEnumerable<IRecordsetCommand> commands = resyncCommand.CreateRecordsetCommands(this, currentRow);
			ExecuteRecordsetCommands(commands);
		}

		private void ThrowInvalidConnectionException()
		{
			throw new Exception("The connection cannot be used to perform this operation.  It is either closed or invalid in this context.");
		}

		/// <summary>
		/// Accepts a ready connection, a DbConnection to wrap or a connection string; null and
		/// other types leave the current connection in place.
		/// </summary>
		private void UpdateActiveConnection(object activeConnection)
		{
			if (activeConnection == null)
				return;
			if (activeConnection is TConnection)
				ActiveConnection = (TConnection)activeConnection;
			else if (activeConnection is DbConnection)
				ActiveConnection = CreateConnection(activeConnection as DbConnection);
			else if (activeConnection is string)
				ActiveConnection = CreateConnection(activeConnection as string);
		}

		/// <summary>
		/// Sorts rows by state, builds update, insert and delete commands, passes them to
		/// LinkTransaction, then runs them grouped by identical command text in that order;
		/// unchanged and detached rows are left out.
		/// </summary>
		private void UpdateAllRowsBatch()
		{
			if (!ActiveConnectionIsOpen) return;
			var modifiedRows = new List<DataRow>();
			var insertedRows = new List<DataRow>();
			var deletedRows = new List<DataRow>();
			foreach (DataRow row in Table.Rows) {
				switch (row.RowState) {
					case DataRowState.Added:
						insertedRows.Add(row);
						break;
					case DataRowState.Deleted:
						deletedRows.Add(row);
						break;
					case DataRowState.Modified:
						modifiedRows.Add(row);
						break;
				}
			}

			// ReSharper disable once SuspiciousTypeConversion.Global
			IEnumerable<IRecordsetCommand> updateStatements = new UpdateCommandBuilder().CreateRecordsetCommands(this, modifiedRows);
			// ReSharper disable once SuspiciousTypeConversion.Global
			IEnumerable<IRecordsetCommand> insertStatements = new InsertCommandBuilder().CreateRecordsetCommands(this, insertedRows);
			// ReSharper disable once SuspiciousTypeConversion.Global
			IEnumerable<IRecordsetCommand> deleteStatements = new DeleteCommandBuilder().CreateRecordsetCommands(this, deletedRows);

			LinkTransaction(updateStatements, _activeConnection);
			LinkTransaction(insertStatements, _activeConnection);
			LinkTransaction(deleteStatements, _activeConnection);

			var adapter = CreateDbDataAdapter();

			adapter.UpdateBatchSize = 0;	// Infinite size -- this will be monitored by the recordsetcommand configuration, but make sure
											// the adapter is set to 0 [Forces an Infinite Update batch size]

			adapter.AcceptChangesDuringUpdate = false;

			UpdateBatchCommands(adapter, updateStatements);
			UpdateBatchCommands(adapter, insertStatements);
			UpdateBatchCommands(adapter, deleteStatements);

			adapter.Dispose();
		}

		/// <summary>
		/// Commands with the same text run together as one group, and groups run in the order their
		/// text first appears.
		/// </summary>
		private void UpdateBatchCommands(DbDataAdapter adapter, IEnumerable<IRecordsetCommand> Commands)
		{
			foreach (var command in Commands.Where((com) => com.IsValid)
				.GroupBy((com) => com.Command.CommandText)) {
				if (command.Count() > 0) {
					ExecuteRecordsetCommands(command);
				}
			}
		}

		/// <summary>
		/// Same classification as the batch variant, but each command list runs straight through:
		/// updates first, then inserts, then deletes.
		/// </summary>
		private void UpdateAllRows()
		{
			if (!ActiveConnectionIsOpen) return;
			var modifiedRows = new List<DataRow>();
			var insertedRows = new List<DataRow>();
			var deletedRows = new List<DataRow>();
			foreach (DataRow row in Table.Rows) {
				switch (row.RowState) {
					case DataRowState.Added:
						insertedRows.Add(row);
						break;
					case DataRowState.Deleted:
						deletedRows.Add(row);
						break;
					case DataRowState.Modified:
						modifiedRows.Add(row);
						break;
				}
			}

			IEnumerable<IRecordsetCommand> updateStatements = new UpdateCommandBuilder().CreateRecordsetCommands(this, modifiedRows);
			IEnumerable<IRecordsetCommand> insertStatements = new InsertCommandBuilder().CreateRecordsetCommands(this, insertedRows);
			IEnumerable<IRecordsetCommand> deleteStatements = new DeleteCommandBuilder().CreateRecordsetCommands(this, deletedRows);

			LinkTransaction(updateStatements, _activeConnection);
			LinkTransaction(insertStatements, _activeConnection);
			LinkTransaction(deleteStatements, _activeConnection);

			ExecuteRecordsetCommands(updateStatements);
			ExecuteRecordsetCommands(insertStatements);
			ExecuteRecordsetCommands(deleteStatements);
		}

		/// <summary>
		/// Keeps Command bound to the active connection's DbConnection, or unbinds it when the
		/// connection is cleared.
		/// </summary>
		private void UpdateCommandConnection()
		{
			if (Command == null) return;
			if (_activeConnection == null) Command.Connection = null;
			else {
				var connection = _activeConnection.DbConnection;
				if (connection != Command.Connection)
					Command.Connection = connection;
			}
		}

		/// <summary>
		/// Chooses an insert, delete or update for the current row by its state; a pending AddNew
		/// row that has since been edited is inserted instead of updated. Unchanged rows produce no
		/// command.
		/// </summary>
		private void UpdateCurrentRow()
		{
			if (!ActiveConnectionIsOpen) return;
			IEnumerable<IRecordsetCommand> cmd = null;
			var row = Table.Rows[RowIndex];
			Debug.WriteLine(row.RowState);
			if (_insertPending && row.RowState == DataRowState.Modified) {
				// Editing first row added with AddNew in filtered state
				Debug.WriteLine("Mod-Insert");
				// ReSharper disable once SuspiciousTypeConversion.Global
				cmd = new InsertCommandBuilder().CreateRecordsetCommands(this, row);
				_insertPending = false;
			} else
				switch (row.RowState) {
					case DataRowState.Added:
						Debug.WriteLine("Add-Insert");
						// ReSharper disable once SuspiciousTypeConversion.Global
						cmd = new InsertCommandBuilder().CreateRecordsetCommands(this, row);
						break;

					case DataRowState.Deleted:
						Debug.WriteLine("Delete");
						// ReSharper disable once SuspiciousTypeConversion.Global
						cmd = new DeleteCommandBuilder().CreateRecordsetCommands(this, row);
						break;

					case DataRowState.Modified:
						Debug.WriteLine("Mod-Update");
						// ReSharper disable once SuspiciousTypeConversion.Global
						cmd = new UpdateCommandBuilder().CreateRecordsetCommands(this, row);
						break;
				}
			LinkTransaction(cmd, _activeConnection);
			// While the pending row is still Added, its commands are built and linked but not run.
			if (_insertPending && row.RowState == DataRowState.Added) {
				// a row added in a filtered state is inserted once it has been edited
			} else
				ExecuteRecordsetCommands(cmd);
		}

		/// <summary>
		/// Unspecified values keep the existing cursor and lock types.
		/// </summary>
		private void UpdateCursorAndLockTypes(CursorTypeEnum cursorType, LockTypeEnum lockType)
		{
			UpdateCursorType(cursorType);
			UpdateLockType(lockType);
		}

		private void UpdateCursorType(CursorTypeEnum cursorType)
		{
			if (cursorType != CursorTypeEnum.adOpenUnspecified)
				CursorType = cursorType;
		}

		private void UpdateLockType(LockTypeEnum lockType)
		{
			if (lockType != LockTypeEnum.adLockUnspecified)
				LockType = lockType;
		}

		private void ForcedMoveComplete()
		{
			_fireMove = true;
			AttemptRaiseMoveComplete();
		}

		/// <summary>
		/// Raises MoveComplete when forced by _fireMove, or when the position differs from _lastPos
		/// and is not the -2 BOF marker; _lastPos advances only when the event fires. Moving from 2
		/// to 3 with a handler attached raises once, and reading AbsolutePosition again raises
		/// nothing.
		/// </summary>
		private void AttemptRaiseMoveComplete()
		{
			// Handlers that read BOF, EOF or AbsolutePosition call back into this method; the flag
			// stops those calls from raising the event again.
			if (_inMoveComplete) return;
			_inMoveComplete = true;
			try {
				if (_ignoreMove) return;
				_ignoreMove = false;
				var handler = MoveComplete;
				if (handler != null && (_fireMove || (_lastPos != _absolutePosition && _absolutePosition != -2))) {
					_lastPos = _absolutePosition;
					handler(this, EventArgs.Empty);
				}
				// The force flag is cleared on every call that gets past the suppression check,
				// whether or not a handler is attached.
				_fireMove = false;
			} finally {
				_inMoveComplete = false;
			}
		}
		#endregion        

		#region        [[Serialization Cleanup]]

		/// <summary>
		/// _relTable is not serialized, so changes made in the filtered child are written back to
		/// _backupTable before the data is captured.
		/// </summary>
		[OnSerializing]
		internal void OnSerializingMethod(StreamingContext context)
		{
			if (_relTable != null) _relTable.ApplyChangesToParent();
		}
		#endregion

		public int CacheSize { get; set; }

		public void CancelBatch(AffectEnum AffectRecords)
		{
			Utils.NotImplemented("TODO: Implement DataLib.RecordSet.CancelBatch", "AffectRecords", AffectRecords);
		}

		public void Cancel()
		{
			Utils.NotImplemented("TODO: Implement DataLib.RecordSet.Cancel");
		}
	}
}
