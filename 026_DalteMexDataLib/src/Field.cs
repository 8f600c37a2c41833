/*
 * Exposes one column of a recordset's current row as an ADODB-style field, identified by its
 * ordinal. Type and value come from the recordset's reader methods. Size, name, scale and
 * precision come from the SchemaTable row whose index equals the ordinal. Original and edited
 * values come from CurrentRow. Writing Value edits CurrentRow in place and then asks the recordset
 * to refresh its table data reader.
 */
using System;
using System.Data;
using System.Data.Common;
using DalteMex.DataLib.Extensions;

namespace DalteMex.DataLib
{
    /// <summary>
    /// A Field class that mimics some of the behavior of the legacy ADODB.Field.
    /// </summary>
    public abstract class Field<TDbTypeEnum, TRecordset> : IField, IField<TDbTypeEnum>
        where TDbTypeEnum : struct
        where TRecordset : IRecordset
    {
        public abstract TDbTypeEnum ProviderDbType { get; }
        public abstract object GetValueOrDefault();

        public Field() { }

        /// <summary>
        /// Binds the field to a column position; Ordinal has a private setter, so only this
        /// constructor can give it a value other than 0.
        /// </summary>
        internal Field(TRecordset recordset, int ordinal)
        {
            this.Recordset = recordset;
            this.Ordinal = ordinal;
        }

        /// <summary>
        /// Fallback value that CleanValue returns for a DateTime column when the incoming value's
        /// text cannot be parsed.
        /// </summary>
        internal static readonly DateTime _minDate = new DateTime(1899, 12, 30);
        #region IField Members

        public int ActualSize
        {
            get
            {
                // String columns report the current value's length in characters. A DBNull or null
                // value fails the as-cast and gives 0, and any non-string column gives -1.
                if (this.Recordset.GetFieldType(this.Ordinal) == typeof(string))
                {
                    string value = this.Recordset.GetValue(this.Ordinal) as String;
                    if (value == null)
                        return 0;
                    else
                        return value.Length;
                }
                else
                {
                    return -1;
                }
            }
        }

        public Type DataType
        {
            get { return this.Recordset.GetFieldType(this.Ordinal); }
        }

        public int DefinedSize
        {
            // Schema rows are indexed by ordinal, so this reads the ColumnSize of this field's own
            // column; the unboxing cast needs the entry to hold an int.
            get { return (int)this.Recordset.SchemaTable.Rows[Ordinal][SchemaTableColumn.ColumnSize]; }
        }

        public string Name
        {
            get { return this.Recordset.SchemaTable.Rows[Ordinal][SchemaTableColumn.ColumnName].ToString(); }
        }

        public byte NumericScale
        {
            get { return this.Recordset.SchemaTable.Rows[Ordinal][SchemaTableColumn.NumericScale].ToByteOrDefault(); }
            set { this.Recordset.SchemaTable.Rows[Ordinal][SchemaTableColumn.NumericScale] = value; }
        }

        public int Ordinal
        {
            get;
            private set;
        }

        public object OriginalValue
        {
            // Rows with no Original version, such as rows added since the last AcceptChanges,
            // yield null instead of throwing.
            get { return this.Recordset.CurrentRow.HasVersion(DataRowVersion.Original) ? this.Recordset.CurrentRow[this.Ordinal, DataRowVersion.Original] : null; }
        }

        public byte Precision
        {
            get { return this.Recordset.SchemaTable.Rows[Ordinal][SchemaTableColumn.NumericPrecision].ToByteOrDefault(); }
            set { this.Recordset.SchemaTable.Rows[Ordinal][SchemaTableColumn.NumericPrecision] = value; }
        }

        public object UnderlyingValue
        {
            get { throw new NotImplementedException(); }
        }

        public object Value
        {
            get { return this.Recordset.GetValue(this.Ordinal); }
            set
            {
                var val = value;
                // On a server-side cursor, assignment throws before the row is touched.
                if (this.Recordset.CursorLocation == CursorLocationEnum.adUseServer)
                    throw new Exception("Current Recordset does not support updating.");

                // Null is stored as DBNull, so both the comparison below and the DataRow
                // assignment use the column's null marker.
                if (val == null)
                    val = DBNull.Value;

                // Equal values skip the edit entirely and leave the row state and reader
                // untouched; for example, assigning 5 over a stored 5 does nothing.
                if (!this.Recordset.CurrentRow[this.Ordinal].Equals(val))    //If new value is different than current value
                {
                    val = CleanValue(val);
                    // The assignment is wrapped in BeginEdit/EndEdit, and the reader refresh
                    // follows the commit, because Value reads back through Recordset.GetValue
                    // rather than CurrentRow.
                    this.Recordset.CurrentRow.BeginEdit();    //put the row into edit mode
                    this.Recordset.CurrentRow[this.Ordinal] = val;  //assign new value to the column
                    this.Recordset.CurrentRow.EndEdit();    //save value in the row
                    this.Recordset.RefreshTableDataReader();  //refresh the table data reader
                }
            }
        }

        private object CleanValue(object val)
        {
            // Only DateTime columns are normalized, by round-tripping the value through ToString
            // and DateTime.TryParse. A string such as "abc" becomes _minDate; DBNull and other
            // column types pass through unchanged.
            if (DataType == typeof(DateTime) && !(val is DBNull))
            {
                DateTime dtVal;
                if (DateTime.TryParse(val.ToString(), out dtVal))
                    return dtVal;
                else
                    return _minDate;
            }

            return val;
        }

        #endregion

        protected TRecordset Recordset { get; set; }

        /// <summary>
        /// Returns string version of zero-based column value.
        /// </summary>
        /// <returns>Zero-based column string value.</returns>
        public override string ToString()
        {
            // DBNull renders as an empty string.
            return this.Value.ToString();
        }
    }
}
