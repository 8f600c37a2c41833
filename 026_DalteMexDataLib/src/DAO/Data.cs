/*
 * Holds the settings of a data control as a plain property bag: connection string, database name,
 * record source, cursor and recordset type flags, and the loaded recordset with a bookmark. No
 * setter validates or converts anything, and no member opens a connection, so callers fill in the
 * values and load Recordset themselves.
 */
using System.Data;
using System.Data.OleDb;

namespace DalteMex.DataLib.DAO
{
    //
    // Describes a data control bound to a database and its current recordset.
    //
    #region "Data Descriptor"
    public class Data
    {
        private string pName;
        private string pCaption;
        private string pConnect;
        private string pDatabaseName;
        /// <summary>
        /// The int flags are stored as given; nothing here checks them against a range.
        /// </summary>
        private int pDefaultCursorType;
        private int pDefaultType;
        private bool pExclusive;
        private int pOptions;
        private bool pReadOnly;
        private int pRecordsetType;
        private string pRecordSource;

        /// <summary>
        /// Inside this namespace DataTable resolves to DalteMex.DataLib.DAO.DataTable, not
        /// System.Data.DataTable, so the recordset carries that subclass's row pointer, EOF/BOF and
        /// seek support.
        /// </summary>
        private DataTable pRecordset;
        /// <summary>
        /// Opaque position marker, kept as object and never read by this class.
        /// </summary>
        private object pBookMark;

        #region "Properties"
        public string Name
        {
            get { return this.pName; }
            // The casts in these setters are identity conversions and never throw.
            set { this.pName = (string)value; }
        }

        public string Caption
        {
            get { return this.pCaption; }
            set { this.pCaption = (string)value; }
        }
        public string Connect
        {
            get { return this.pConnect; }
            set { this.pConnect = (string)value; }
        }
        public string DatabaseName
        {
            get { return this.pDatabaseName; }
            set { this.pDatabaseName = (string)value; }
        }

        public int DefaultCursorType
        {
            get { return this.pDefaultCursorType; }
            set { this.pDefaultCursorType = (int)value; }
        }

        public bool Exclusive
        {
            get { return this.pExclusive; }
            set { this.pExclusive = (bool)value; }
        }
        public int Options
        {
            get { return this.pOptions; }
            set { this.pOptions = (int)value; }
        }

        public bool ReadOnly
        {
            get { return this.pReadOnly; }
            set { this.pReadOnly = (bool)value; }
        }

        public int RecordsetType
        {
            get { return this.pRecordsetType; }
            set { this.pRecordsetType = (int)value; }
        }
        public string RecordSource
        {
            get { return this.pRecordSource; }
            set { this.pRecordSource = (string)value; }
        }

        public int DefaultType
        {
            get { return this.pDefaultType; }
            set { this.pDefaultType = (int)value; }
        }

        public DataTable Recordset
        {
            get { return this.pRecordset; }
            set { this.pRecordset = (DataTable)value; }
        }

        public object BookMark
        {
            get { return this.pBookMark; }
            set { this.pBookMark = value; }
        }

        #endregion

        #region "Methods"
        public void Refresh()
        {
        }
        #endregion

    }
    #endregion
}
