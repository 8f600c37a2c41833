/*
 * Describes one column of a table, taking its name from a schema row (ColDetail) and holding the
 * size and null rules that the caller sets.
 */
using System;
using System.Data;
using System.Data.OleDb;

namespace DalteMex.DataLib.DAO
{
    public class Field
    {
        private bool valueRequired = false;
        private bool allowNull = false;
        private object dType;
        private int fSize;
        private string colName;
        private DataRow colDetail;

        public bool AllowZeroLength
        {
            get { return this.allowNull; }
            set { this.allowNull = value; }
        }

        public bool Required
        {
            get { return this.valueRequired; }
            // Setting Required, whether true or false, also clears AllowZeroLength, so set
            // Required before AllowZeroLength when both are wanted.
            set { this.valueRequired = value; this.allowNull = false; }
        }

        public object Type
        {
            get { return this.dType; }
        }

        public int Size
        {
            get { return this.fSize; }
            set { this.fSize = value; }
        }

        public string Name
        {
            // Reads COLUMN_NAME from ColDetail, so ColDetail must be set first or this throws
            // NullReferenceException.
            get { return this.colDetail["COLUMN_NAME"].ToString(); }
            set { this.colName = (string)value; }
        }

        public DataRow ColDetail
        {
            get { return this.colDetail; }
            set { this.colDetail = value; }
        }
    }
}
