/*
 * Holds a data control's settings as plain properties, and each property reads and writes its own
 * private field with no checks or side effects. Nothing here opens a connection or loads rows:
 * Recordset is whatever table the caller assigns, and BookMark keeps any object as given. Unset
 * values keep their field-type defaults: null strings, zero numbers and false flags.
 */
namespace DalteMex.DataLib.SQLClinet.DAO
{
    public class Data
    {
        private string pName;
        private string pCaption;
        private string pConnect;
        private string pDatabaseName;
        private int pDefaultCursorType;
        private int pDefaultType;
        private bool pExclusive;
        private int pOptions;
        private bool pReadOnly;
        private int pRecordsetType;
        private string pRecordSource;
        /// <summary>
        /// With no using directives in this file, the DataTable type here is this namespace's
        /// DataTable, the one with its own record pointer, not System.Data.DataTable.
        /// </summary>
        private DataTable pRecordset;
        private object pBookMark;

        #region 属性声明

        public string Name
        {
            get { return this.pName; }
            set { this.pName = value; }
        }

        public string Caption
        {
            get { return this.pCaption; }
            set { this.pCaption = value; }
        }

        public string Connect
        {
            get { return this.pConnect; }
            set { this.pConnect = value; }
        }

        public string DatabaseName
        {
            get { return this.pDatabaseName; }
            set { this.pDatabaseName = value; }
        }

        public int DefaultCursorType
        {
            get { return this.pDefaultCursorType; }
            set { this.pDefaultCursorType = value; }
        }

        public bool Exclusive
        {
            get { return this.pExclusive; }
            set { this.pExclusive = value; }
        }

        public int Options
        {
            get { return this.pOptions; }
            set { this.pOptions = value; }
        }

        public bool ReadOnly
        {
            get { return this.pReadOnly; }
            set { this.pReadOnly = value; }
        }

        public int RecordsetType
        {
            get { return this.pRecordsetType; }
            set { this.pRecordsetType = value; }
        }

        public string RecordSource
        {
            get { return this.pRecordSource; }
            set { this.pRecordSource = value; }
        }

        public int DefaultType
        {
            get { return this.pDefaultType; }
            set { this.pDefaultType = value; }
        }

        public DataTable Recordset
        {
            get { return this.pRecordset; }
            set { this.pRecordset = value; }
        }

        public object BookMark
        {
            get { return this.pBookMark; }
            set { this.pBookMark = value; }
        }

        #endregion

        #region 方法

        public void Refresh()
        {

        }

        #endregion

    }
}
