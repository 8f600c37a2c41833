/*
 * Opens a Recordset for a SQL string, over a new OleDbConnection built from ConnectionString.
 */
using System.Data.OleDb;
using System.Diagnostics.CodeAnalysis;

namespace DalteMex.DataLib.OleDb
{
    [ExcludeFromCodeCoverage]
    public class Database
    {
        public string ConnectionString { get; set; }

        public Recordset OpenRecordset(string sql)
        {
            // Each call builds its own connection and hands it to Recordset.Open without opening
            // it here.
            OleDbConnection conn = new OleDbConnection(this.ConnectionString);
            Recordset rec = new Recordset();

            rec.Open(sql, conn, CursorTypeEnum.adOpenUnspecified, LockTypeEnum.adLockUnspecified);

            return rec;
        }
    }
}
