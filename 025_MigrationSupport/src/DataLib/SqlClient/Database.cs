/*
 * Keeps only a connection string. Each OpenRecordset call builds a new SqlConnection from it and
 * passes it to the recordset's Open with unspecified cursor, lock and option settings.
 */
using System.Data.SqlClient;

namespace MigrationSupport.DataLib.SqlClient
{
	public class Database
	{
		private string _connectionString;

		public string ConnectionString
		{
			get { return _connectionString; }
			set  { _connectionString = value; }
		}

		public Recordset OpenRecordset(string sql)
		{
			var connection = new SqlConnection(ConnectionString);
			var recordset = new Recordset();
			recordset.Open(sql, connection, CursorTypeEnum.adOpenUnspecified, LockTypeEnum.adLockUnspecified, ExecuteOptionEnum.adOptionUnspecified);

			return recordset;
		}
	}
}
