/*
 * Adapts an OleDb.Recordset to DAO-style calls by forwarding index, seek, match, column and
 * field-write operations to a wrapped DalteMex DataTable. The DataTable property must be assigned
 * first; every other member except getFields dereferences it and throws NullReferenceException
 * while it is null.
 */
using System;
using System.Data;
using System.Data.OleDb;

namespace DalteMex.DataLib.DAO
{
    public class Recordset : OleDb.Recordset
    {
        #region "Properties"
        private DataTable pDataTable;
        public DataTable DataTable
        {
            get { return pDataTable; }
            set { pDataTable = (DataTable)value; }
        }
        /// <summary>
        /// Sets the column name that seek puts in front of each filter.
        /// </summary>
        public string Index
        {
            get { return this.pDataTable.Index; }
            set { this.pDataTable.Index = value; }
        }
        public DataColumnCollection Columns
        {
            // Not quite the same as a DAO Columns Collection, but has all the data:
            // returns DataTable.Columns
            get { return pDataTable.Columns; }
        }


        public bool NoMatch
        {
            get { return this.pDataTable.NoMatch; }
        }

        public string Name
        {
            get { return this.pDataTable.Name; }
        }
        #endregion
        #region "Methods"
        public void seek(string st1, string st2)
        {
            this.pDataTable.seek(st1, st2);
        }
        /// <summary>
        /// The shorter overloads pad to the 14-argument form with empty strings; the table ignores
        /// all but the first two, so seek("=", "5") with Index "ID" filters on "ID=5", then moves
        /// rowID to the first hit or sets NoMatch.
        /// </summary>
        public void seek(string st1, string st2, string st3, string st4, string st5)
        {
            this.pDataTable.seek(st1, st2, st3, st4, st5, "", "", "", "", "", "", "", "", "");
        }

        public void seek(string st1, string st2, string st3, string st4)
        {
            this.pDataTable.seek(st1, st2, st3, st4, "", "", "", "", "", "", "", "", "", "");
        }

        public void seek(string st1, string st2, string st3, string st4, string st5, string st6, string st7, string st8,
                   string st9, string st10, string st11, string st12, string st13, string st14)
        {
            this.pDataTable.seek(st1, st2, st3, st4, st5, st6, st7, st8, st9, st10, st11, st12, st13, st14);
        }


        /// <summary>
        /// Returns a bool indicating whether the table is updatable or not
        /// </summary>
        public bool Updatable()
        {
            // True when any row's RowState is not Unchanged, so it reports pending edits rather
            // than write permission.
            return this.pDataTable.Updatable;
        }


        public void setFiled(string name, object value)
        {
            DataTable xDataTable;
            xDataTable = this.pDataTable;
            // Writes into the row at the table's rowID, so move the cursor or call AddNew first; a
            // rowID outside 0..Rows.Count-1 throws.
            xDataTable.Rows[xDataTable.rowID][name] = value;
        }

        public System.Data.DataColumnCollection cols
        {
            get { return pDataTable.Columns; }
        }
        #endregion

        public OleDb.Fields getFields()
        {
            return this.Fields;
        }

        public string TableName
        {
            get { return this.pDataTable.Name; }
        }
    }
}
