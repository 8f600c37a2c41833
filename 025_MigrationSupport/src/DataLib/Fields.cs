using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;

namespace MigrationSupport.DataLib
{
    /// <summary>
    /// Represents a collection of <c>Field</c> objects.
    /// </summary>
    public abstract class Fields<TField, TDbTypeEnum, TRecordset> : List<TField>, IFields, IFields<TField>
        where TField : class, IField, IField<TDbTypeEnum>
        where TDbTypeEnum : struct
        where TRecordset : IRecordset
    {
        #region Private member(s)

        /// <summary>
        /// Owning recordset; every lookup, append and delete in this collection reads its table and
        /// schema.
        /// </summary>
        private TRecordset _localRecordset;

        #endregion

        #region Constructor(s)

        /// <summary>
        /// Builds one field per visible column. The table's column count wins when a table exists;
        /// otherwise an open recordset's reader count is used, and a closed recordset with no table
        /// yields an empty collection.
        /// </summary>
        internal Fields(TRecordset recordset)
        {
            Recordset = recordset;
            var fieldCount = 0;
            if (Recordset.Table != null)
                fieldCount = Recordset.Table.Columns.Count;
            else if (!Recordset.IsClosed)
                fieldCount = Recordset.FieldCount;
            for (int i = 0; i < fieldCount; i++)
            {
                var hidden = false;
                // Schema rows are indexed by the same ordinal as the loop, so the schema table
                // must have at least as many rows as there are columns. A missing or unreadable
                // hidden flag counts as visible.
                if (Recordset.SchemaTable != null && Recordset.SchemaTable.Columns.Contains(SchemaTableColumnExtended.IsHidden))
                    hidden = Recordset.SchemaTable.Rows[i][SchemaTableColumnExtended.IsHidden].ToBooleanOrDefault(false);
                // Hidden columns are skipped without shifting later ordinals, so once any column
                // is hidden a field's list position no longer matches its column ordinal.
                if (!hidden)
                    Add(CreateField(i));
            }
        }

        #endregion

        #region Internal Properties

        public TRecordset Recordset
        {
            get { return _localRecordset; }
            private set { _localRecordset = value; }
        }

        #endregion

        #region Public Properties

        /// <summary>
        /// Gets a specific field by its database defined column name.
        /// </summary>
        /// <param name="columnName">The name of the column as defined in the database.</param>
        /// <returns>An object of type TField.</returns>
        public TField this[string columnName]
        {
            get
            {
                // An unknown name returns null instead of throwing, so callers must check the
                // result before using it.
                if (!Recordset.HasColumn(columnName))
                    return default(TField);
                // The column ordinal is mapped to a list index by skipping hidden columns; a hidden
                // column has no field and returns null.
                var i = Recordset.GetOrdinal(columnName);
                if (IsHidden(i))
                    return default(TField);
                return this[ListIndexOf(i)];
            }
        }

        /// <summary>
        /// Gets a specific field by its zero-based ordinal.
        /// </summary>
        /// <param name="ordinal">The zero-based ordinal of the column.</param>
        /// <returns>An object of type TField.</returns>
        public TField this[int ordinal]
        {
            get
            {
                return base[ordinal];
            }
        }

        /// <summary>
        /// Gets a specific field by specified column identifier object.
        /// </summary>
        /// <param name="columnName">If an integer argument is passed then the specific index of the field is returned.  If a string is passed then the field corrisponding to the database defined column name is returned.</param>
        /// <returns>An object of type TField.</returns>
        public TField this[object columnName]
        {
            get
            {
                // Only a boxed int is treated as a position. Other numeric types, such as long or
                // short, are converted to a string and looked up by name.
                return (columnName is int) ? this[(int)columnName] : this[Convert.ToString(columnName)];
            }
        }

        /// <summary>
        /// Gets a specific field by object's enumeration's value.
        /// </summary>
        /// <param name="columnEnum">An enumerated type defining the column to be returned.</param>
        /// <returns>An object of type TField.</returns>
        public TField this[Enum columnEnum]
        {
            get
            {
                // The enum's underlying value is taken as a zero-based position, so enum members
                // must be numbered to match column order.
                return this[Convert.ToInt32(columnEnum)];
            }
        }

        #endregion

        #region IFields Implementation

        /// <summary>
        /// Gets a specific field by its zero-based ordinal.
        /// </summary>
        /// <param name="ordinal">The zero-based ordinal of the column.</param>
        /// <returns>An object of type IField.</returns>
        IField IFields.this[int ordinal]
        {
            get
            {
                return this[ordinal];
            }
        }

        /// <summary>
        /// Gets a specific field by its database defined column name.
        /// </summary>
        /// <param name="columnName">The name of the column as defined in the database.</param>
        /// <returns>An object of type IField.</returns>
        IField IFields.this[string columnName]
        {
            get
            {
                return this[columnName];
            }
        }

        /// <summary>
        /// Gets a specific field by specified column identifier object.
        /// </summary>
        /// <param name="columnIdentifier">If an integer argument is passed then the specific index of the field is  returned.  If a string is passed then the field corrisponding to the database defined column name is returned.</param>
        /// <returns>An object of type IField.</returns>
        IField IFields.this[object columnName]
        {
            get
            {
                return (columnName is int) ? this[(int)columnName] : this[Convert.ToString(columnName)];
            }
        }

        /// <summary>
        /// Gets a specific field by object's enumeration's value.
        /// </summary>
        /// <param name="columnEnum">An enumerated type defining the column to be returned.</param>
        /// <returns>An object of type IField.</returns>
        IField IFields.this[Enum columnEnum]
        {
            get
            {
                return this[columnEnum];
            }
        }

        #endregion

        #region Public Methods

        /// <summary>
        /// Appends or adds a column to an already open recordset.
        /// </summary>
        /// <param name="name">The name of the new column.</param>
        /// <param name="type">An object columns type.</param>
        /// <param name="definedSize">An integer for the nominal size of String or ByteArray columns.  -1 represents an undefined size.</param>
        /// <param name="fieldValue">A supplied value for the first row added to the DataTable</param>
        public void Append(string name, Type type, int definedSize = -1, object fieldValue = null)
        {
            // Columns can be added only to an open, client-side recordset.
            if (Recordset.IsClosed || Recordset.CursorLocation == CursorLocationEnum.adUseServer)
                throw new Exception("Operation is not allowed in this context.");

            // A recordset opened without a backing table gets one here, because the new column
            // must have a DataTable to live in.
            if (Recordset.Table == null)
                Recordset.InitializeRecordsetData();

            // Both null and Type.Missing mean "no value" and are stored as DBNull.
            if (fieldValue == null || fieldValue.GetType() == Type.Missing.GetType())
                fieldValue = DBNull.Value;

            // The check above has already thrown for any closed recordset, so this line cannot
            // throw for a recordset that is still closed at this point.
            if (fieldValue != DBNull.Value && Recordset.IsClosed)
                throw new Exception("Arguments are of the wrong type, are out of acceptable range, or are in conflict with one another.");

            var myColumn = Recordset.Table.Columns.Add(name, type);
            // The field wraps the new column's ordinal. That ordinal matches the list index only
            // if nothing was hidden.
            Add(CreateField(myColumn.Ordinal));
            // MaxLength is set only for string columns. The default of -1 leaves the length
            // unlimited; other types ignore definedSize.
            if (type == typeof(String))
                myColumn.MaxLength = definedSize;

            if (fieldValue != DBNull.Value)
            {
                // With no rows yet, a new row is created to hold the value and becomes the current
                // position. With existing rows, only the current row receives the value, and the
                // other rows stay DBNull.
                if (Recordset.Table.Rows == null || Recordset.Table.Rows.Count == 0)
                {
                    var newRow = Recordset.Table.NewRow();
                    newRow[myColumn] = fieldValue;
                    Recordset.Table.Rows.Add(newRow);
                    // For a single new row this sets the position to 0.
                    Recordset.AbsolutePosition = Recordset.Table.Rows.Count - 1;
                }
                else
                    Recordset.Table.Rows[Recordset.AbsolutePosition][myColumn] = fieldValue;
            }
        }

        /// <summary>
        /// Attempts to get a specific field by its database defined column name, returns default of TField if it fails.
        /// </summary>
        /// <param name="columnName">The name of the column as defined in the database.</param>
        /// <returns>An object of type TField.</returns>
        public TField TryGet(string columnName)
        {
            // Only the backing table is checked, so a recordset with no table always returns null
            // here, even when its reader has columns.
            if (Recordset.Table != null)
                if (Recordset.Table.Columns.Contains(columnName))
                    return this[columnName];
            return default(TField);
        }

        /// <summary>
        /// Attempts to get a specific field by its zero-based ordinal, returns default of TField if it fails.
        /// </summary>
        /// <param name="ordinal">The zero-based ordinal of the column.</param>
        /// <returns>An object of type TField.</returns>
        public TField TryGet(int ordinal)
        {
            if (Recordset.Table != null)
                if (ordinal >= 0 && Recordset.Table.Columns.Count > ordinal)
                    return this[ordinal];
            return default(TField);
        }

        /// <summary>
        /// Attempts to get a specific field by object's enumeration's value, returns null if it fails.
        /// </summary>
        /// <param name="columnEnum">An enumerated type defining the column to be returned.</param>
        /// <returns>An object of type TField.</returns>
        public TField TryGet(Enum columnEnum)
        {
            return TryGet(Convert.ToInt32(columnEnum));
        }

        /// <summary>
        /// Attempts to get a specific field by its database defined column name, returns null if it fails.
        /// </summary>
        /// <param name="columnName">The name of the column as defined in the database.</param>
        /// <returns>An object of type IField.</returns>
        IField IFields.TryGet(string columnName)
        {
            return TryGet(columnName);
        }

        /// <summary>
        /// Attempts to get a specific field by its zero-based ordinal, returns null if it fails.
        /// </summary>
        /// <param name="ordinal">The zero-based ordinal of the column.</param>
        /// <returns>An object of type IField.</returns>
        IField IFields.TryGet(int ordinal)
        {
            return TryGet(ordinal);
        }

        /// <summary>
        /// Attempts to get a specific field by object's enumeration's value, returns null if it fails.
        /// </summary>
        /// <param name="columnEnum">An enumerated type defining the column to be returned.</param>
        /// <returns>An object of type IField.</returns>
        IField IFields.TryGet(Enum columnEnum)
        {
            return TryGet(columnEnum);
        }

        /// <summary>
        /// Deletes a column from an already open Recordset.
        /// </summary>
        /// <param name="index">The index of this column.</param>
        /// <remarks>Deleting columns in a Firehose Recordset will throw an exception.</remarks>
        public void Delete(int index)
        {
            // The table column and its schema row are removed, and the fields from that position
            // on are rebuilt so they wrap the shifted ordinals.
            var position = ListIndexOf(index);
            Recordset.Table.Columns.RemoveAt(index);
            if (Recordset.SchemaTable != null && index < Recordset.SchemaTable.Rows.Count)
                Recordset.SchemaTable.Rows.RemoveAt(index);
            if (position < Count)
                RemoveRange(position, Count - position);
            for (int i = index; i < Recordset.Table.Columns.Count; i++)
                if (!IsHidden(i))
                    Add(CreateField(i));
        }

        private bool IsHidden(int ordinal)
        {
            var schema = Recordset.SchemaTable;
            return schema != null && schema.Columns.Contains(SchemaTableColumnExtended.IsHidden) && ordinal < schema.Rows.Count
                && schema.Rows[ordinal][SchemaTableColumnExtended.IsHidden].ToBooleanOrDefault(false);
        }

        private int ListIndexOf(int ordinal)
        {
            var index = 0;
            for (int i = 0; i < ordinal; i++)
                if (!IsHidden(i))
                    index++;
            return index;
        }
        #endregion

        #region Abstract Methods
        /// <summary>
        /// Appends or adds a column to an already open recordset.
        /// </summary>
        /// <param name="name">The name of the new column.</param>
        /// <param name="dbType">An object columns database field type.</param>
        /// <param name="definedSize">An integer for the nominal size of String or ByteArray columns.  -1 represents an undefined size.</param>
        /// <param name="fieldValue">A supplied value for the first row added to the DataTable</param>
        public abstract void Append(string name, TDbTypeEnum dbType, int definedSize = -1, object fieldValue = null);

        /// <summary>
        /// This method is not intended for use in user code.  It is used internally by the Fields class to populate its collection.
        /// </summary>
        /// <param name="ordinal">The zero-based ordinal of the column.</param>
        /// <returns>An object of type TField.</returns>
        protected abstract TField CreateField(int ordinal);
        #endregion
    }
}
