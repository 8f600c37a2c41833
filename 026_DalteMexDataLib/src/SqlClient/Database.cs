/*
 * Opens a Recordset for a SQL string, over a new SqlConnection built from ConnectionString.
 */
using System.Data.SqlClient;
using System.Diagnostics.CodeAnalysis;

namespace DalteMex.DataLib.SqlClient
{
    public class Database
    {
        public string ConnectionString { get; set; }

        public Recordset OpenRecordset(string sql)
        {
            // Each call builds a connection that is not yet opened and passes it to
            // Recordset.Open.
            SqlConnection conn = new SqlConnection(this.ConnectionString);
            Recordset rec = new Recordset();

            rec.Open(sql, conn, CursorTypeEnum.adOpenUnspecified, LockTypeEnum.adLockUnspecified);

            return rec;
        }
    }
}
