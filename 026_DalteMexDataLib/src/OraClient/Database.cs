/*
 * Opens a Recordset for a SQL query on a new OracleConnection built from ConnectionString, with
 * unspecified cursor and lock types.
 */
using Oracle.DataAccess.Client;

namespace DalteMex.DataLib.OraClient
{
    public class Database
    {
        public string ConnectionString { get; set; }

        public Recordset OpenRecordset(string sql)
        {
            // Each call creates its own provider connection, which is handed to the recordset
            // unopened.
            var conn = new OracleConnection(ConnectionString);
            var recordset = new Recordset();
            recordset.Open(sql, conn, CursorTypeEnum.adOpenUnspecified, LockTypeEnum.adLockUnspecified);
            return recordset;
        }
    }
}
