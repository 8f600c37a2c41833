/*
 * Builds and indexes the list of field objects for a recordset. The constructor walks each column
 * of the recordset's DataTable, or of its open reader when there is no table. It asks the
 * subclass's CreateField for every column not flagged hidden in the schema. Lookups by name or
 * enum turn into an ordinal that indexes the list, and the TryGet variants return null instead of
 * throwing. Append(string, Type) adds a DataTable column and its field together and can write a
 * first value into the current row.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using DalteMex.DataLib.Extensions;

namespace DalteMex.DataLib
{
    /// <summary>
    /// A collection of Field objects.
    /// </summary>
    public abstract class Fields<TField, TDbTypeEnum, TRecordset> : List<TField>, IFields, IFields<TField>
        where TField : class, IField, IField<TDbTypeEnum>
        where TDbTypeEnum : struct
        where TRecordset : IRecordset
    {
        /// <summary>
        /// Subclasses build a provider-specific field bound to the given column ordinal; both the
        /// constructor and Append use it.
        /// </summary>
        protected abstract TField CreateField(int ordinal);
        /// <summary>
        /// Appends a new Field object to an object's Fields collection.
        /// </summary>
        /// <param name="name">Name of the item to be created.</param>
        /// <param name="dbType">DataType enumerator of the new field.</param>
        /// <param name="definedSize">DefinedSize of the new field.</param>
        /// <param name="fieldValue">Value for the field.</param>
        public abstract void Append(string name, TDbTypeEnum dbType, int definedSize = -1, object fieldValue = null);


        internal Fields(TRecordset recordset)
        {
            Recordset = recordset;

            // The column count comes from the in-memory table when one exists, otherwise from the
            // open reader; a closed recordset with no table yields an empty collection.
            int count = 0;
            if (this.Recordset.Table != null)
                count = this.Recordset.Table.Columns.Count;
            else if (!this.Recordset.IsClosed)
                count = Recordset.FieldCount;

            for (int i = 0; i < count; ++i)
            {
                bool IsHidden = false;
                // A column is skipped only when the schema table exists, has the extended IsHidden
                // column, and that column's entry in schema row i is true; schema row i describes
                // column i.
                if (this.Recordset.SchemaTable != null)
                {
                    if (this.Recordset.SchemaTable.Columns.Contains(SchemaTableColumnExtended.IsHidden))
                        IsHidden = this.Recordset.SchemaTable.Rows[i][SchemaTableColumnExtended.IsHidden].ToBooleanOrDefault();
                }
                // Each field added keeps its column ordinal i.
                if (!IsHidden)
                    base.Add(CreateField(i));
            }
        }

        #region IFields Members

        public TRecordset Recordset
        {
            get;
            private set;
        }

        #endregion

        #region IFields Members

        /// <summary>
        /// Reference a Field object in an object's Fields collection by name.
        /// </summary>
        /// <param name="columnName">columnName of the Field object to be retrieved.</param>
        /// <returns>On success, returns a Field object; otherwise null.</returns>
        public new TField this[string columnName]
        {
            get
            {
                // The recordset resolves the name to a column ordinal, which is then used directly
                // as the list index.
                int ordinal = this.Recordset.GetOrdinal(columnName);
                return base[ordinal];
            }
        }

        /// <summary>
        /// Reference a Field object in an object's Fields collection by enum.
        /// </summary>
        /// <param name="columnEnum">columnEnum of the Field object to be retrieved.</param>
        /// <returns>On success, returns a Field object; otherwise null.</returns>
        public TField this[Enum columnEnum]
        {
            get
            {
                // The enum's underlying number is taken as the ordinal; for example, a member with
                // value 2 returns base[2].
                int ordinal = Convert.ToInt32(columnEnum);
                return base[ordinal];
            }
        }
        #endregion

        #region IFields Members

        /// <summary>
        /// These explicit IFields members return the typed lookups as IField for callers that only
        /// know the interface.
        /// </summary>
        IField IFields.this[int ordinal] { get { return base[ordinal]; } }

        IField IFields.this[string name] { get { return this[name]; } }

        IField IFields.this[Enum columnEnum] { get { return this[columnEnum]; } }

        public void Append(string name, Type type, int definedSize = -1, object fieldValue = null)
        {
            // Adding a column is refused on an open server-side cursor; closed recordsets and
            // client cursors may proceed.
            if (!this.Recordset.IsClosed && this.Recordset.CursorLocation == CursorLocationEnum.adUseServer)
                throw new Exception("Operation is not allowed in this context.");

            // Creates the in-memory table on first use so that the new column has a table to join.
            if (this.Recordset.Table == null)
                this.Recordset.InitializeRecordsetData();

            // Both null and Type.Missing mean that no value was supplied.
            if (fieldValue == null || fieldValue.GetType() == Type.Missing.GetType())
                fieldValue = DBNull.Value;

            // A value can be given only when the recordset is open, because it has to be written
            // into a row.
            if (fieldValue != DBNull.Value && this.Recordset.IsClosed)
                throw new Exception("Arguments are of the wrong type, are out of acceptable range, or are in conflict with one another.");

            // The field is created from the new column's ordinal, which places it after all
            // existing columns.
            DataColumn newColumn = this.Recordset.Table.Columns.Add(name, type);
            base.Add(CreateField(newColumn.Ordinal));

            // Only string columns get a length limit; the default definedSize of -1 sets MaxLength
            // to -1, which DataColumn treats as unlimited.
            if (type == typeof(string))
                newColumn.MaxLength = definedSize;

            if (fieldValue != DBNull.Value)
            {
                // An empty table gets a blank row and the position moves to it. Appending "Qty"
                // with 5 to an empty table adds row 0, sets AbsolutePosition to 0 and stores 5 in
                // Rows[0]["Qty"]; otherwise the value goes into the row at the current
                // AbsolutePosition.
                if (this.Recordset.Table.Rows == null || this.Recordset.Table.Rows.Count == 0)
                {
                    this.Recordset.Table.Rows.Add(this.Recordset.Table.NewRow());
                    TRecordset recordset = this.Recordset;
                    recordset.AbsolutePosition = this.Recordset.Table.Rows.Count - 1;
                }

                this.Recordset.Table.Rows[this.Recordset.AbsolutePosition][newColumn] = fieldValue;
            }
        }

        public TField TryGet(string columnName)
        {
            // The name is checked against the DataTable's columns first, so a missing name returns
            // null without reaching GetOrdinal.
            if (this.Recordset.Table != null && this.Recordset.Table.Columns.Contains(columnName))
                return this[columnName];
            else
                return null;
        }

        public TField TryGet(int ordinal)
        {
            // Bounds are checked against the table's column count; without a table, every ordinal
            // returns null.
            if (this.Recordset.Table != null && ordinal >= 0 && this.Recordset.Table.Columns.Count > ordinal)
                return base[ordinal];
            else
                return null;
        }

        public TField TryGet(Enum columnEnum)
        {
            // The enum's underlying value becomes the ordinal and then passes the same bounds
            // check.
            int ordinal = Convert.ToInt32(columnEnum);
            return TryGet(ordinal);
        }

        IField IFields.TryGet(string columnName) { return TryGet(columnName); }

        IField IFields.TryGet(int ordinal) { return TryGet(ordinal); }

        IField IFields.TryGet(Enum columnEnum) { return TryGet(columnEnum); }
        #endregion
    }
}
