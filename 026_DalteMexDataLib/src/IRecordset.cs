using System;
using System.Collections.Generic;
using System.Data;
using System.Data.Common;

namespace DalteMex.DataLib
{
	/// <summary>
	/// Represents the records in a base table or the records that result from running a stored query.
	/// </summary>
	public interface IRecordset
	{
		/// <summary>
		/// Returns or sets an ordinal value that indicates the current row's position.
		/// </summary>
		int AbsolutePosition { get; set; }

		/// <summary>
		/// Indicates to which Connection object the specified Recordset currently belongs.
		/// </summary>
		IConnection ActiveConnection { get; set; }

		/// <summary>
		/// Returns True if the current record position is before the first record.
		///</summary>
		bool BOF { get; }

		/// <summary>
		///  Returns or sets a unique value that identifies the current record.
		/// </summary>
		int Bookmark { get; set; }

		/// <summary>
		/// The DataRow at the current record position.
		/// </summary>
		DataRow CurrentRow { get; }

		/// <summary>
		/// Sets or returns a value that controls where the cursor is located.
		/// </summary>
		CursorLocationEnum CursorLocation { get; set; }
		/// <summary>
		/// Indicates the type of cursor used in a Recordset object.
		/// </summary>
		CursorTypeEnum CursorType { get; set; }

		/// <summary>
		/// Result sets held in order; the setter replaces the whole list at once.
		/// </summary>
		List<DataSet> DataSetQueue { get; set; }

		/// <summary>
		/// Returns True if the current record position is after the last record in a Recordset object.
		/// </summary>
		bool EOF { get; }

		/// <summary>
		/// Indicates the number of Field objects in a Recordset.
		/// </summary>
		int FieldCount { get; }

		/// <summary>
		/// Returns a Fields collection that contains all of the Field objects of a Recordset object.
		/// </summary>
		IFields Fields { get; }

		/// <summary>
		/// Indicates a filter for data in a Recordset.
		/// </summary>
		string Filter { get; set; }

		/// <summary>
		/// Returns True if the object is closed.
		/// </summary>
		bool IsClosed { get; }

		/// <summary>
		/// Indicates the type of locks placed on records during editing.
		/// </summary>
		LockTypeEnum LockType { get; set; }

		/// <summary>
		/// Contains all of the Property objects for the specified Recordset object.
		/// </summary>
		SerializableDictionary<string, string> Properties { get; }

		/// <summary>
		/// Indicates the number of records in a Recordset object.
		/// </summary>
		int RecordCount { get; }

		/// <summary>
		/// The DataSet that holds the loaded rows; it is settable, so data can be swapped in
		/// directly.
		/// </summary>
		DataSet RecordsetData { get; set; }

		/// <summary>
		/// Read-only index of the current row; AbsolutePosition is the settable position.
		/// </summary>
		int RowIndex { get; }

		/// <summary>
		/// Column metadata as a DataTable, kept apart from the data rows in Table.
		/// </summary>
		DataTable SchemaTable { get; }

		/// <summary>
		/// Indicates one or more field names on which the Recordset is sorted.
		/// </summary>
		string Sort { get; set; }

		/// <summary>
		/// Indicates whether the object is open, closed, or whether it is executing an asynchronous method.
		/// </summary>
		ConnectionState State { get; }

		/// <summary>
		/// Indicates the status of the current record with respect to batch updates or other bulk operations.
		/// </summary>
		RecordStatusEnum Status { get; }

		/// <summary>
		/// The table holding the rows the record pointer moves over.
		/// </summary>
		DataTable Table { get; }

		/// <summary>
		/// Field lookup by name, ordinal or enumeration value, the same three keys that IFields
		/// accepts.
		/// </summary>
		IField this[string columnName] { get; }

		IField this[int ordinal] { get; }

		IField this[Enum columnEnum] { get; }

		/// <summary>
		/// Read-only count of updated records.
		/// </summary>
		int UpdatedCount { get; }

		/// <summary>
		/// Creates a new record for an updatable Recordset object.
		/// </summary>
		DataRow AddNew();

		/// <summary>
		/// Overload that takes a DataRow the caller has already built, instead of creating a new
		/// one.
		/// </summary>
		DataRow AddNew(DataRow newRow);

		/// <summary>
		/// Creates a new record for an updatable Recordset object.
		/// </summary>
		void AddNew(object fieldlist, object values);

		/// <summary>
		/// Cancels a batch update.
		/// </summary>
		void CancelUpdate();

		/// <summary>
		/// Separate from Close, which also closes dependent objects.
		/// </summary>
		void Clear();

		/// <summary>
		/// Creates a duplicate Recordset object from an existing Recordset object.
		/// </summary>
		IRecordset Clone();

		/// <summary>
		/// Closes an open object and any dependent objects.
		/// </summary>
		void Close();

		/// <summary>
		/// Takes the provider type as an int and returns the base DbParameter, so this contract
		/// names no provider's own type enumeration.
		/// </summary>
		DbParameter CreateParameterWithProviderDbType(string parameterName, int providerType, object value);

		/// <summary>
		/// Deletes the current record in an updatable Recordset object.
		/// </summary>
		void Delete(AffectEnum affectRecords);

		/// <summary>
		/// Creates a copy buffer that contains the fields from a record that can be edited and then saved.
		/// </summary>
		void Edit();

		/// <summary>
		/// Locates a row within the Recordset that satisfies the specified criteria.
		/// </summary>
		/// <param name="criteria">a String that defines the search criteria.</param>
		void Find(string criteria);

		/// <summary>
		/// Returns the data type of the value stored in field denoted by the ordinal position argument.
		/// </summary>
		Type GetFieldType(int i);

		/// <summary>
		/// Returns the name of the field denoted by the ordinal position argument.
		/// </summary>
		string GetName(int i);

		/// <summary>
		/// Returns the ordinal position of the field denoted by the name argument.
		/// </summary>
		int GetOrdinal(string name);

		/// <summary>
		/// Returns multiple records from a Recordset object into an array.
		/// </summary>
		object[,] GetRows();

		/// <summary>
		/// Returns multiple records from a Recordset object into an array.
		/// </summary>
		/// <param name="rows">The number of records to retrieve.</param>
		object[,] GetRows(int rows);

		/// <summary>
		/// Returns multiple records from a Recordset object into an array.
		/// </summary>
		/// <param name="rows">The number of records to retrieve.</param>
		/// <param name="start">The position at which to begin retrieval.</param>
		object[,] GetRows(int rows, int start);

		/// <summary>
		/// Returns a Recordset as a string.
		/// </summary>
		string GetString(int NumRows, string ColumnDelimiter, string RowDelimiter, string NullExpr);

		/// <summary>
		/// Value of the field at ordinal i in the current record, matching GetFieldType and GetName
		/// for the same i.
		/// </summary>
		object GetValue(int i);

		void InitializeRecordsetData();

		/// <summary>
		/// Moves the record pointer.
		/// </summary>
		void Move(int numRecords);

		/// <summary>
		/// Moves to the first record in a Recordset object.
		/// </summary>
		void MoveFirst();

		/// <summary>
		/// Moves to the last record in a Recordset object.
		/// </summary>
		void MoveLast();

		/// <summary>
		/// Moves to the next record in a Recordset object.
		/// </summary>
		bool MoveNext();

		/// <summary>
		/// Moves to the previous record in a Recordset object.
		/// </summary>
		void MovePrevious();

		/// <summary>
		/// Clears the current Recordset object and returns the next Recordset by advancing through a series of commands.
		/// </summary>
		IRecordset NextRecordset();

		/// <summary>
		/// Same as NextRecordset, but also reports through the out parameter how many records the
		/// statement affected.
		/// </summary>
		IRecordset NextRecordset(out int recordsAffected);

		/// <summary>
		///  Opens a cursor.
		/// </summary>
		void Open(object source, object activeConnection, CursorTypeEnum cursorType, LockTypeEnum lockType);

		void RefreshTableDataReader();

		/// <summary>
		/// Refreshes the data in the current Recordset object from the underlying database.
		/// </summary>
		void Resync(AffectEnum affectRecords, ResyncEnum resyncValues);

		/// <summary>
		/// Saves the Recordset to a file.
		/// </summary>
		void Save(string filePath, PersistFormatEnum PersistFormat);

		/// <summary>
		/// Saves any changes you make to the current record of a Recordset object.
		/// </summary>
		void Update();

		/// <summary>
		/// Saves any changes you make to the current record of a Recordset object.
		/// </summary>
		/// <param name="fields">Value or array of values that contains field names of the record being added or modified.</param>
		/// <param name="values">Value or array of values that contains field values for the new record.</param>
		void Update(object[] fields, object[] values);
		/// <summary>
		/// Writes all pending batch updates to disk.
		/// </summary>
		void UpdateBatch(AffectEnum affectRecords);
	}

	/// <summary>
	/// Typed view of IRecordset members; it does not extend IRecordset, so an implementer must
	/// declare both interfaces to be usable either way.
	/// </summary>
	public interface IRecordset<TConnection, TFields, TField>
		where TConnection : IConnection
		where TFields : IFields
		where TField : IField
	{
		/// <summary>
		/// Hides nothing by itself; an implementing class resolves this and the untyped
		/// IRecordset.ActiveConnection with explicit implementations.
		/// </summary>
		TConnection ActiveConnection { get; set; }
		TFields Fields { get; }
		TField this[string columnName] { get; }
		TField this[int ordinal] { get; }
		TField this[Enum columnEnum] { get; }
	}
}
